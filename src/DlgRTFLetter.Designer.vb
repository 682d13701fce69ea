<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRTFLetter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgRTFLetter))
        Me.RTFTemplates = New System.Windows.Forms.DataGridView()
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BeschreibungDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.betreff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RTFBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_templatesDataSet = New calrodex.sms_pro_templatesDataSet()
        Me.Briefanrede = New System.Windows.Forms.TextBox()
        Me.Adresse = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.SmsprotemplatesDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsprocustomerDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RTFTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.RTFTableAdapter()
        Me.cmdOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.RTFTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RTFBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SmsprotemplatesDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprocustomerDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RTFTemplates
        '
        Me.RTFTemplates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RTFTemplates.AutoGenerateColumns = False
        Me.RTFTemplates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.RTFTemplates.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTFTemplates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.RTFTemplates.ColumnHeadersHeight = 20
        Me.RTFTemplates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.RTFTemplates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.BeschreibungDataGridViewTextBoxColumn, Me.betreff, Me.datum})
        Me.RTFTemplates.DataSource = Me.RTFBindingSource
        Me.RTFTemplates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' A pick list: without the new-row line the native grid shows the rows filled after binding (Mono)
        Me.RTFTemplates.AllowUserToAddRows = False
        Me.RTFTemplates.GridColor = System.Drawing.SystemColors.Window
        Me.RTFTemplates.Location = New System.Drawing.Point(22, 16)
        Me.RTFTemplates.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RTFTemplates.MultiSelect = False
        Me.RTFTemplates.Name = "RTFTemplates"
        Me.RTFTemplates.RowHeadersVisible = False
        Me.RTFTemplates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.RTFTemplates.RowTemplate.Height = 25
        Me.RTFTemplates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RTFTemplates.Size = New System.Drawing.Size(969, 298)
        Me.RTFTemplates.TabIndex = 22
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.Visible = False
        '
        'BeschreibungDataGridViewTextBoxColumn
        '
        Me.BeschreibungDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BeschreibungDataGridViewTextBoxColumn.DataPropertyName = "beschreibung"
        Me.BeschreibungDataGridViewTextBoxColumn.HeaderText = "Beschreibung"
        Me.BeschreibungDataGridViewTextBoxColumn.Name = "BeschreibungDataGridViewTextBoxColumn"
        '
        'betreff
        '
        Me.betreff.DataPropertyName = "betreff"
        Me.betreff.HeaderText = "Betreff"
        Me.betreff.Name = "betreff"
        Me.betreff.Width = 200
        '
        'datum
        '
        Me.datum.DataPropertyName = "datum"
        Me.datum.HeaderText = "Datum"
        Me.datum.Name = "datum"
        '
        'RTFBindingSource
        '
        Me.RTFBindingSource.DataMember = "RTF"
        Me.RTFBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        '
        'Sms_pro_templatesDataSet
        '
        Me.Sms_pro_templatesDataSet.DataSetName = "sms_pro_templatesDataSet"
        Me.Sms_pro_templatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Briefanrede
        '
        Me.Briefanrede.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Briefanrede.Location = New System.Drawing.Point(111, 8)
        Me.Briefanrede.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Briefanrede.Name = "Briefanrede"
        Me.Briefanrede.Size = New System.Drawing.Size(457, 27)
        Me.Briefanrede.TabIndex = 34
        '
        'Adresse
        '
        Me.Adresse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Adresse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Adresse.Location = New System.Drawing.Point(111, 51)
        Me.Adresse.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Adresse.Name = "Adresse"
        Me.Adresse.Size = New System.Drawing.Size(459, 159)
        Me.Adresse.TabIndex = 35
        Me.Adresse.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 19)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Briefanrede"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 51)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 19)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Adresse"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Adresse)
        Me.Panel1.Controls.Add(Me.Briefanrede)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(22, 324)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(585, 224)
        Me.Panel1.TabIndex = 36
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(884, 580)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(105, 64)
        Me.cmdClose.TabIndex = 30
        Me.cmdClose.Text = "Schließen"
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdPrint.Location = New System.Drawing.Point(770, 580)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 64)
        Me.cmdPrint.TabIndex = 29
        Me.cmdPrint.Text = "Drucken"
        '
        'RTFTableAdapter
        '
        Me.RTFTableAdapter.ClearBeforeFill = True
        '
        'cmdOpen
        '
        Me.cmdOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOpen.Location = New System.Drawing.Point(656, 580)
        Me.cmdOpen.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(105, 64)
        Me.cmdOpen.TabIndex = 29
        Me.cmdOpen.Text = "Öffnen"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.Panel1)
        Me.PanelControl1.Controls.Add(Me.RTFTemplates)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1011, 562)
        Me.PanelControl1.TabIndex = 37
        '
        'DlgRTFLetter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1010, 664)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdPrint)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgRTFLetter"
        Me.Text = "Brief drucken"
        CType(Me.RTFTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RTFBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SmsprotemplatesDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprocustomerDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RTFTemplates As System.Windows.Forms.DataGridView
    Friend WithEvents Briefanrede As System.Windows.Forms.TextBox
    Friend WithEvents Adresse As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RTFBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RTFTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.RTFTableAdapter
    Friend WithEvents Sms_pro_templatesDataSet As calrodex.sms_pro_templatesDataSet
    Friend WithEvents SmsprotemplatesDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SmsprocustomerDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BeschreibungDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents betreff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
