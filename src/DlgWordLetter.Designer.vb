<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgWordLetter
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgWordLetter))
        Me.WordTemplates = New System.Windows.Forms.DataGridView
        Me.BriefBeschreibung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BriefWordtemplate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BriefText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.betreff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WordBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SmsprotemplatesDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_templatesDataSet = New calrodex.sms_pro_templatesDataSet
        Me.Briefanrede = New System.Windows.Forms.TextBox
        Me.Adresse = New System.Windows.Forms.RichTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.WordTableAdapter = New calrodex.sms_pro_templatesDataSetTableAdapters.WordTableAdapter
        Me.cmdNewLetter = New DevExpress.XtraEditors.SimpleButton
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton
        Me.SmsprocustomerDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Patience = New DevExpress.XtraEditors.LabelControl
        Me.cmdEditTemplate = New DevExpress.XtraEditors.SimpleButton
        Me.cmdNewTemplate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        CType(Me.WordTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WordBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SmsprotemplatesDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SmsprocustomerDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WordTemplates
        '
        Me.WordTemplates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordTemplates.AutoGenerateColumns = False
        Me.WordTemplates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.WordTemplates.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WordTemplates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.WordTemplates.ColumnHeadersHeight = 20
        Me.WordTemplates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.WordTemplates.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BriefBeschreibung, Me.BriefWordtemplate, Me.BriefText, Me.betreff, Me.id})
        Me.WordTemplates.DataSource = Me.WordBindingSource
        Me.WordTemplates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        ' A pick list: without the new-row line the native grid shows the rows filled after binding (Mono)
        Me.WordTemplates.AllowUserToAddRows = False
        Me.WordTemplates.GridColor = System.Drawing.SystemColors.Window
        Me.WordTemplates.Location = New System.Drawing.Point(22, 56)
        Me.WordTemplates.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.WordTemplates.MultiSelect = False
        Me.WordTemplates.Name = "WordTemplates"
        Me.WordTemplates.RowHeadersVisible = False
        Me.WordTemplates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.WordTemplates.RowTemplate.Height = 25
        Me.WordTemplates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.WordTemplates.Size = New System.Drawing.Size(968, 230)
        Me.WordTemplates.TabIndex = 22
        '
        'BriefBeschreibung
        '
        Me.BriefBeschreibung.DataPropertyName = "beschreibung"
        Me.BriefBeschreibung.HeaderText = "Beschreibung"
        Me.BriefBeschreibung.Name = "BriefBeschreibung"
        Me.BriefBeschreibung.Width = 200
        '
        'BriefWordtemplate
        '
        Me.BriefWordtemplate.DataPropertyName = "word_template"
        Me.BriefWordtemplate.HeaderText = "Word Vorlage"
        Me.BriefWordtemplate.Name = "BriefWordtemplate"
        Me.BriefWordtemplate.Width = 150
        '
        'BriefText
        '
        Me.BriefText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.BriefText.DataPropertyName = "inhalt"
        Me.BriefText.HeaderText = "Optionaler Text"
        Me.BriefText.Name = "BriefText"
        '
        'betreff
        '
        Me.betreff.DataPropertyName = "betreff"
        Me.betreff.HeaderText = "Betreff"
        Me.betreff.Name = "betreff"
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.MinimumWidth = 2
        Me.id.Name = "id"
        Me.id.Visible = False
        Me.id.Width = 2
        '
        'WordBindingSource
        '
        Me.WordBindingSource.DataMember = "Word"
        ' Bound to the data set itself: under Mono a binding source over a binding source set later keeps an empty list
        Me.WordBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        '
        'SmsprotemplatesDataSetBindingSource
        '
        Me.SmsprotemplatesDataSetBindingSource.DataSource = Me.Sms_pro_templatesDataSet
        Me.SmsprotemplatesDataSetBindingSource.Position = 0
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
        Me.Briefanrede.Size = New System.Drawing.Size(456, 27)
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
        Me.Adresse.Size = New System.Drawing.Size(458, 159)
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
        Me.Panel1.Location = New System.Drawing.Point(22, 294)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 224)
        Me.Panel1.TabIndex = 36
        '
        'WordTableAdapter
        '
        Me.WordTableAdapter.ClearBeforeFill = True
        '
        'cmdNewLetter
        '
        Me.cmdNewLetter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewLetter.Image = CType(resources.GetObject("cmdNewLetter.Image"), System.Drawing.Image)
        Me.cmdNewLetter.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdNewLetter.Location = New System.Drawing.Point(656, 554)
        Me.cmdNewLetter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewLetter.Name = "cmdNewLetter"
        Me.cmdNewLetter.Size = New System.Drawing.Size(105, 64)
        Me.cmdNewLetter.TabIndex = 12
        Me.cmdNewLetter.Text = "Öffnen"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(884, 554)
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
        Me.cmdPrint.Location = New System.Drawing.Point(770, 554)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 64)
        Me.cmdPrint.TabIndex = 29
        Me.cmdPrint.Text = "Drucken"
        '
        'SmsprocustomerDataSetBindingSource
        '
        '
        'Patience
        '
        Me.Patience.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Patience.Location = New System.Drawing.Point(586, 387)
        Me.Patience.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Patience.Name = "Patience"
        Me.Patience.Size = New System.Drawing.Size(233, 38)
        Me.Patience.TabIndex = 38
        Me.Patience.Text = "Bitte haben Sie ein wenig Geduld" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bis Microsoft " & _
            "Word gestartet ist."
        Me.Patience.Visible = False
        '
        'cmdEditTemplate
        '
        Me.cmdEditTemplate.Image = CType(resources.GetObject("cmdEditTemplate.Image"), System.Drawing.Image)
        Me.cmdEditTemplate.Location = New System.Drawing.Point(237, 8)
        Me.cmdEditTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEditTemplate.Name = "cmdEditTemplate"
        Me.cmdEditTemplate.Size = New System.Drawing.Size(206, 39)
        Me.cmdEditTemplate.TabIndex = 40
        Me.cmdEditTemplate.Text = "Vorlage Bearbeiten"
        '
        'cmdNewTemplate
        '
        Me.cmdNewTemplate.Image = CType(resources.GetObject("cmdNewTemplate.Image"), System.Drawing.Image)
        Me.cmdNewTemplate.Location = New System.Drawing.Point(22, 8)
        Me.cmdNewTemplate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdNewTemplate.Name = "cmdNewTemplate"
        Me.cmdNewTemplate.Size = New System.Drawing.Size(206, 39)
        Me.cmdNewTemplate.TabIndex = 39
        Me.cmdNewTemplate.Text = "Neue Word Vorlage"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.Patience)
        Me.PanelControl1.Controls.Add(Me.cmdEditTemplate)
        Me.PanelControl1.Controls.Add(Me.Panel1)
        Me.PanelControl1.Controls.Add(Me.cmdNewTemplate)
        Me.PanelControl1.Controls.Add(Me.WordTemplates)
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1010, 530)
        Me.PanelControl1.TabIndex = 41
        '
        'DlgWordLetter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1010, 636)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.cmdNewLetter)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdPrint)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "DlgWordLetter"
        Me.Text = "Brief schreiben (MS Word)"
        CType(Me.WordTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WordBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SmsprotemplatesDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_templatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SmsprocustomerDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNewLetter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WordTemplates As System.Windows.Forms.DataGridView
    Friend WithEvents SmsprocustomerDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SmsprotemplatesDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_templatesDataSet As calrodex.sms_pro_templatesDataSet
    Friend WithEvents WordBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents WordTableAdapter As calrodex.sms_pro_templatesDataSetTableAdapters.WordTableAdapter
    Friend WithEvents Briefanrede As System.Windows.Forms.TextBox
    Friend WithEvents Adresse As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BriefBeschreibung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BriefWordtemplate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BriefText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents betreff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Patience As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdEditTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNewTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
