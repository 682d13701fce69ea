<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class barcodeErfassen
    Inherits DevExpress.XtraEditors.XtraForm

    'Erforderlich für Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(barcodeErfassen))
        Me.BarcodehilfecountryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.Barcode_hilfe_countryTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.barcode_hilfe_countryTableAdapter()
        Me.Warning = New System.Windows.Forms.Label()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Cancel_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.AnzahlTextBox = New DevExpress.XtraEditors.SpinEdit()
        Me.AnzahlLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.barcodenummer = New DevExpress.XtraEditors.TextEdit()
        CType(Me.BarcodehilfecountryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnzahlTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.barcodenummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarcodehilfecountryBindingSource
        '
        Me.BarcodehilfecountryBindingSource.DataMember = "barcode_hilfe_country"
        Me.BarcodehilfecountryBindingSource.DataSource = Me.Sms_pro_systemDataSet
        '
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Barcode_hilfe_countryTableAdapter
        '
        Me.Barcode_hilfe_countryTableAdapter.ClearBeforeFill = True
        '
        'Warning
        '
        Me.Warning.AutoSize = True
        Me.Warning.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warning.ForeColor = System.Drawing.Color.Red
        Me.Warning.Location = New System.Drawing.Point(10, 142)
        Me.Warning.Name = "Warning"
        Me.Warning.Size = New System.Drawing.Size(163, 17)
        Me.Warning.TabIndex = 5
        Me.Warning.Text = "Produkt nicht vorhanden"
        Me.Warning.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OK_Button.Location = New System.Drawing.Point(287, 142)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 45)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.Cancel_Button.Location = New System.Drawing.Point(363, 142)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(70, 45)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Schließen"
        '
        'AnzahlTextBox
        '
        Me.AnzahlTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AnzahlTextBox.Location = New System.Drawing.Point(75, 37)
        Me.AnzahlTextBox.Name = "AnzahlTextBox"
        Me.AnzahlTextBox.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.AnzahlTextBox.Properties.Appearance.Options.UseFont = True
        Me.AnzahlTextBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.AnzahlTextBox.Size = New System.Drawing.Size(78, 24)
        Me.AnzahlTextBox.TabIndex = 0
        '
        'AnzahlLabel
        '
        Me.AnzahlLabel.AutoSize = True
        Me.AnzahlLabel.BackColor = System.Drawing.Color.Transparent
        Me.AnzahlLabel.Location = New System.Drawing.Point(12, 44)
        Me.AnzahlLabel.Name = "AnzahlLabel"
        Me.AnzahlLabel.Size = New System.Drawing.Size(39, 13)
        Me.AnzahlLabel.TabIndex = 5
        Me.AnzahlLabel.Text = "Anzahl"
        Me.AnzahlLabel.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(155, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "8-12"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(114, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "4-7"
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.BackColor = System.Drawing.Color.Transparent
        Me.L3.Location = New System.Drawing.Point(147, 96)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(44, 13)
        Me.L3.TabIndex = 4
        Me.L3.Text = "Produkt"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(82, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "1-3"
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.BackColor = System.Drawing.Color.Transparent
        Me.L2.Location = New System.Drawing.Point(109, 96)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(33, 13)
        Me.L2.TabIndex = 4
        Me.L2.Text = "Firma"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(19, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Ziffern"
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.Location = New System.Drawing.Point(78, 96)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(30, 13)
        Me.L1.TabIndex = 4
        Me.L1.Text = "Land"
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Code UPCA", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(254, 47)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(64, 65)
        Me.Code.TabIndex = 3
        Me.Code.Text = "   "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Barcode manuell eingeben oder scannen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Barcode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.barcodenummer)
        Me.PanelControl1.Controls.Add(Me.AnzahlTextBox)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.AnzahlLabel)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Code)
        Me.PanelControl1.Controls.Add(Me.L3)
        Me.PanelControl1.Controls.Add(Me.L1)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.L2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(445, 129)
        Me.PanelControl1.TabIndex = 6
        '
        'barcodenummer
        '
        Me.barcodenummer.Location = New System.Drawing.Point(75, 66)
        Me.barcodenummer.Name = "barcodenummer"
        Me.barcodenummer.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.barcodenummer.Properties.Appearance.Options.UseFont = True
        Me.barcodenummer.Properties.MaxLength = 13
        Me.barcodenummer.Size = New System.Drawing.Size(145, 24)
        Me.barcodenummer.TabIndex = 6
        '
        'barcodeErfassen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(445, 199)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Warning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "barcodeErfassen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Barcode erfassen"
        CType(Me.BarcodehilfecountryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnzahlTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.barcodenummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Code As System.Windows.Forms.Label
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents BarcodehilfecountryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Barcode_hilfe_countryTableAdapter As calrodex.sms_pro_systemDataSetTableAdapters.barcode_hilfe_countryTableAdapter
    Friend WithEvents L3 As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Warning As System.Windows.Forms.Label
    Friend WithEvents AnzahlLabel As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AnzahlTextBox As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents barcodenummer As DevExpress.XtraEditors.TextEdit
End Class
