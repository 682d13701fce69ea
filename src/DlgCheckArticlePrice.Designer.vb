<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCheckArticlePrice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCheckArticlePrice))
        Me.BarcodehilfecountryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.Barcode_hilfe_countryTableAdapter = New calrodex.sms_pro_systemDataSetTableAdapters.barcode_hilfe_countryTableAdapter()
        Me.Warning = New System.Windows.Forms.Label()
        Me.OK_Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.Code = New System.Windows.Forms.Label()
        Me.barcodenummer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.prodPrice = New DevExpress.XtraEditors.TextEdit()
        Me.prodAmount = New DevExpress.XtraEditors.TextEdit()
        Me.prodEntity = New DevExpress.XtraEditors.TextEdit()
        Me.prodName = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.BarcodehilfecountryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.prodPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prodAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prodEntity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prodName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Warning.BackColor = System.Drawing.Color.Transparent
        Me.Warning.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Warning.ForeColor = System.Drawing.Color.Yellow
        Me.Warning.Location = New System.Drawing.Point(240, 0)
        Me.Warning.Name = "Warning"
        Me.Warning.Size = New System.Drawing.Size(186, 17)
        Me.Warning.TabIndex = 5
        Me.Warning.Text = "Produkt nicht vorhanden"
        Me.Warning.Visible = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OK_Button.Location = New System.Drawing.Point(203, 279)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(70, 45)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Schließen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(174, 76)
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
        Me.Label7.Location = New System.Drawing.Point(133, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "4-7"
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.BackColor = System.Drawing.Color.Transparent
        Me.L3.Location = New System.Drawing.Point(166, 63)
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
        Me.Label6.Location = New System.Drawing.Point(101, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "1-3"
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.BackColor = System.Drawing.Color.Transparent
        Me.L2.Location = New System.Drawing.Point(128, 63)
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
        Me.Label9.Location = New System.Drawing.Point(27, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Ziffern"
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.Location = New System.Drawing.Point(97, 63)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(30, 13)
        Me.L1.TabIndex = 4
        Me.L1.Text = "Land"
        '
        'Code
        '
        Me.Code.AutoSize = True
        Me.Code.BackColor = System.Drawing.Color.Transparent
        Me.Code.Font = New System.Drawing.Font("Code UPCA", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Code.Location = New System.Drawing.Point(305, 27)
        Me.Code.Name = "Code"
        Me.Code.Size = New System.Drawing.Size(49, 49)
        Me.Code.TabIndex = 3
        Me.Code.Text = "   "
        '
        'barcodenummer
        '
        Me.barcodenummer.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.barcodenummer.Location = New System.Drawing.Point(94, 35)
        Me.barcodenummer.MaxLength = 13
        Me.barcodenummer.Name = "barcodenummer"
        Me.barcodenummer.Size = New System.Drawing.Size(149, 25)
        Me.barcodenummer.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Barcode manuell eingeben oder scannen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Barcode"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GroupControl1)
        Me.PanelControl1.Controls.Add(Me.NewButton)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.barcodenummer)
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
        Me.PanelControl1.Size = New System.Drawing.Size(483, 273)
        Me.PanelControl1.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.prodPrice)
        Me.GroupControl1.Controls.Add(Me.prodAmount)
        Me.GroupControl1.Controls.Add(Me.Warning)
        Me.GroupControl1.Controls.Add(Me.prodEntity)
        Me.GroupControl1.Controls.Add(Me.prodName)
        Me.GroupControl1.Controls.Add(Me.Label10)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Location = New System.Drawing.Point(17, 100)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(443, 156)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Produktinformation"
        '
        'prodPrice
        '
        Me.prodPrice.Location = New System.Drawing.Point(93, 85)
        Me.prodPrice.Name = "prodPrice"
        Me.prodPrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prodPrice.Properties.Appearance.Options.UseFont = True
        Me.prodPrice.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.prodPrice.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.prodPrice.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.prodPrice.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.prodPrice.Properties.DisplayFormat.FormatString = "c2"
        Me.prodPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.prodPrice.Properties.ReadOnly = True
        Me.prodPrice.Size = New System.Drawing.Size(107, 29)
        Me.prodPrice.TabIndex = 2
        '
        'prodAmount
        '
        Me.prodAmount.Location = New System.Drawing.Point(93, 120)
        Me.prodAmount.Name = "prodAmount"
        Me.prodAmount.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.prodAmount.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.prodAmount.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.prodAmount.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.prodAmount.Properties.ReadOnly = True
        Me.prodAmount.Size = New System.Drawing.Size(65, 20)
        Me.prodAmount.TabIndex = 3
        '
        'prodEntity
        '
        Me.prodEntity.Location = New System.Drawing.Point(93, 59)
        Me.prodEntity.Name = "prodEntity"
        Me.prodEntity.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.prodEntity.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.prodEntity.Properties.ReadOnly = True
        Me.prodEntity.Size = New System.Drawing.Size(65, 20)
        Me.prodEntity.TabIndex = 1
        '
        'prodName
        '
        Me.prodName.Location = New System.Drawing.Point(93, 33)
        Me.prodName.Name = "prodName"
        Me.prodName.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.prodName.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.prodName.Properties.ReadOnly = True
        Me.prodName.Size = New System.Drawing.Size(333, 20)
        Me.prodName.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(17, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Lagermenge"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(17, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Preis"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(17, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Größe"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(17, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Produktname"
        '
        'NewButton
        '
        Me.NewButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.NewButton.Location = New System.Drawing.Point(247, 36)
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(48, 22)
        Me.NewButton.TabIndex = 1
        Me.NewButton.Text = "Neu"
        '
        'DlgCheckArticlePrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(483, 333)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgCheckArticlePrice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preis ermitteln"
        CType(Me.BarcodehilfecountryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.prodPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prodAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prodEntity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prodName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barcodenummer As System.Windows.Forms.TextBox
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
    Friend WithEvents OK_Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents prodPrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prodEntity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents prodName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents prodAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
End Class
