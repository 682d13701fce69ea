<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsProductNService
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.CloseCashAccountdailyPositionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CloseCashAccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        Me.ProductNServicePivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.CloseCashAccountBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.fieldbezeichnung = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldanzahl = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsumme = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldmitarbeiter = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldbereich = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldproduktgruppe = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsumme1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.showDisountCoupon = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckButton2 = New DevExpress.XtraEditors.CheckButton()
        Me.CloseCashAccountTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductNServicePivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.showDisountCoupon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseCashAccountdailyPositionsBindingSource
        '
        Me.CloseCashAccountdailyPositionsBindingSource.DataMember = "closeCashAccount_dailyPositions"
        Me.CloseCashAccountdailyPositionsBindingSource.DataSource = Me.CloseCashAccountBindingSource
        '
        'CloseCashAccountBindingSource
        '
        Me.CloseCashAccountBindingSource.DataMember = "closeCashAccount"
        Me.CloseCashAccountBindingSource.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ProductNServicePivotGrid
        '
        Me.ProductNServicePivotGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProductNServicePivotGrid.DataSource = Me.CloseCashAccountBindingSource1
        Me.ProductNServicePivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProductNServicePivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldbezeichnung, Me.fieldanzahl, Me.fieldsumme, Me.fieldmitarbeiter, Me.fieldbereich, Me.fieldproduktgruppe, Me.fieldsumme1})
        Me.ProductNServicePivotGrid.Location = New System.Drawing.Point(0, 34)
        Me.ProductNServicePivotGrid.Name = "ProductNServicePivotGrid"
        Me.ProductNServicePivotGrid.OptionsPrint.PageSettings.Landscape = True
        Me.ProductNServicePivotGrid.OptionsPrint.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ProductNServicePivotGrid.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProductNServicePivotGrid.OptionsPrint.PrintHeadersOnEveryPage = True
        Me.ProductNServicePivotGrid.OptionsPrint.PrintUnusedFilterFields = False
        Me.ProductNServicePivotGrid.OptionsView.ShowDataHeaders = False
        Me.ProductNServicePivotGrid.OptionsView.ShowFilterHeaders = False
        Me.ProductNServicePivotGrid.Size = New System.Drawing.Size(556, 382)
        Me.ProductNServicePivotGrid.TabIndex = 1
        '
        'CloseCashAccountBindingSource1
        '
        Me.CloseCashAccountBindingSource1.DataMember = "closeCashAccount"
        Me.CloseCashAccountBindingSource1.DataSource = Me.Sms_pro_creditDataSet1
        '
        'fieldbezeichnung
        '
        Me.fieldbezeichnung.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbezeichnung.AreaIndex = 2
        Me.fieldbezeichnung.Caption = "Bezeichnung"
        Me.fieldbezeichnung.FieldName = "bezeichnung"
        Me.fieldbezeichnung.Name = "fieldbezeichnung"
        Me.fieldbezeichnung.Visible = False
        Me.fieldbezeichnung.Width = 300
        '
        'fieldanzahl
        '
        Me.fieldanzahl.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldanzahl.AreaIndex = 0
        Me.fieldanzahl.Caption = "Anz."
        Me.fieldanzahl.FieldName = "anzahl"
        Me.fieldanzahl.Name = "fieldanzahl"
        Me.fieldanzahl.Width = 43
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 1
        Me.fieldsumme.Caption = "Umsatz"
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.Name = "fieldsumme"
        Me.fieldsumme.Width = 79
        '
        'fieldmitarbeiter
        '
        Me.fieldmitarbeiter.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldmitarbeiter.AreaIndex = 0
        Me.fieldmitarbeiter.Caption = "Mitarb."
        Me.fieldmitarbeiter.FieldName = "mitarbeiter"
        Me.fieldmitarbeiter.Name = "fieldmitarbeiter"
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbereich.AreaIndex = 0
        Me.fieldbereich.Caption = "Bereich"
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.Name = "fieldbereich"
        '
        'fieldproduktgruppe
        '
        Me.fieldproduktgruppe.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldproduktgruppe.AreaIndex = 1
        Me.fieldproduktgruppe.Caption = "Gruppe"
        Me.fieldproduktgruppe.FieldName = "produktgruppe"
        Me.fieldproduktgruppe.Name = "fieldproduktgruppe"
        Me.fieldproduktgruppe.Width = 200
        '
        'fieldsumme1
        '
        Me.fieldsumme1.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme1.AreaIndex = 2
        Me.fieldsumme1.Caption = "%"
        Me.fieldsumme1.FieldName = "summe"
        Me.fieldsumme1.Name = "fieldsumme1"
        Me.fieldsumme1.SummaryDisplayType = DevExpress.Data.PivotGrid.PivotSummaryDisplayType.PercentOfColumn
        Me.fieldsumme1.Width = 50
        '
        'CheckButton1
        '
        Me.CheckButton1.Location = New System.Drawing.Point(198, 4)
        Me.CheckButton1.Name = "CheckButton1"
        Me.CheckButton1.Size = New System.Drawing.Size(75, 23)
        Me.CheckButton1.TabIndex = 2
        Me.CheckButton1.Text = "Details"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 7)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(147, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Detail-Anzeige ein/ausschalten"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.showDisountCoupon)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.CheckButton2)
        Me.PanelControl1.Controls.Add(Me.CheckButton1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(556, 34)
        Me.PanelControl1.TabIndex = 4
        '
        'showDisountCoupon
        '
        Me.showDisountCoupon.Location = New System.Drawing.Point(378, 7)
        Me.showDisountCoupon.Name = "showDisountCoupon"
        Me.showDisountCoupon.Properties.Caption = "Rabatt/Gutschein anzeigen"
        Me.showDisountCoupon.Size = New System.Drawing.Size(173, 19)
        Me.showDisountCoupon.TabIndex = 4
        '
        'CheckButton2
        '
        Me.CheckButton2.Location = New System.Drawing.Point(279, 4)
        Me.CheckButton2.Name = "CheckButton2"
        Me.CheckButton2.Size = New System.Drawing.Size(75, 23)
        Me.CheckButton2.TabIndex = 2
        Me.CheckButton2.Text = "Anteilig"
        '
        'CloseCashAccountTableAdapter
        '
        Me.CloseCashAccountTableAdapter.ClearBeforeFill = True
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'ModStatisticsProductNService
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.ProductNServicePivotGrid)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsProductNService"
        Me.Size = New System.Drawing.Size(556, 416)
        CType(Me.CloseCashAccountdailyPositionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductNServicePivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseCashAccountBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.showDisountCoupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CloseCashAccountBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1
    Friend WithEvents CloseCashAccountdailyPositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CloseCashAccountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProductNServicePivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldbezeichnung As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldanzahl As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldsumme As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldmitarbeiter As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldbereich As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldproduktgruppe As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CheckButton1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents fieldsumme1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents CheckButton2 As DevExpress.XtraEditors.CheckButton
    Private WithEvents CloseCashAccountTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter
    Private WithEvents DailyPositionsTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents showDisountCoupon As DevExpress.XtraEditors.CheckEdit
End Class
