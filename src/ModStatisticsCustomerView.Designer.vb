Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModStatisticsCustomerView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim PivotGridGroup1 As DevExpress.XtraPivotGrid.PivotGridGroup = New DevExpress.XtraPivotGrid.PivotGridGroup()
        Me.fieldgeschlecht = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.CustomViewPivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Sms_pro_creditDataSet1 = New calrodex.sms_pro_creditDataSet1()
        Me.fieldbereich = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldproduktgruppe = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldsumme = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldSummeRel = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.CheckButton1 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.showDisountCoupon = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckButton2 = New DevExpress.XtraEditors.CheckButton()
        Me.Sms_pro_systemDataSet = New calrodex.sms_pro_systemDataSet()
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter()
        CType(Me.CustomViewPivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.showDisountCoupon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fieldgeschlecht
        '
        Me.fieldgeschlecht.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldgeschlecht.AreaIndex = 0
        Me.fieldgeschlecht.Caption = "Kundengruppe"
        Me.fieldgeschlecht.FieldName = "geschlecht"
        Me.fieldgeschlecht.Name = "fieldgeschlecht"
        Me.fieldgeschlecht.Options.AllowEdit = False
        Me.fieldgeschlecht.Width = 120
        '
        'CustomViewPivotGrid
        '
        Me.CustomViewPivotGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomViewPivotGrid.DataSource = Me.BindingSource1
        Me.CustomViewPivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomViewPivotGrid.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldgeschlecht, Me.fieldbereich, Me.fieldproduktgruppe, Me.fieldsumme, Me.fieldSummeRel})
        PivotGridGroup1.Fields.Add(Me.fieldgeschlecht)
        PivotGridGroup1.Hierarchy = Nothing
        Me.CustomViewPivotGrid.Groups.AddRange(New DevExpress.XtraPivotGrid.PivotGridGroup() {PivotGridGroup1})
        Me.CustomViewPivotGrid.Location = New System.Drawing.Point(0, 34)
        Me.CustomViewPivotGrid.Name = "CustomViewPivotGrid"
        Me.CustomViewPivotGrid.OptionsPrint.PageSettings.Landscape = True
        Me.CustomViewPivotGrid.OptionsPrint.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.CustomViewPivotGrid.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.[False]
        Me.CustomViewPivotGrid.OptionsPrint.PrintHeadersOnEveryPage = True
        Me.CustomViewPivotGrid.OptionsPrint.PrintUnusedFilterFields = False
        Me.CustomViewPivotGrid.OptionsView.ShowDataHeaders = False
        Me.CustomViewPivotGrid.OptionsView.ShowFilterHeaders = False
        Me.CustomViewPivotGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.CustomViewPivotGrid.Size = New System.Drawing.Size(778, 382)
        Me.CustomViewPivotGrid.TabIndex = 1
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "dailyPositions"
        Me.BindingSource1.DataSource = Me.Sms_pro_creditDataSet1
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbereich.AreaIndex = 1
        Me.fieldbereich.Caption = "Bereich"
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.Name = "fieldbereich"
        '
        'fieldproduktgruppe
        '
        Me.fieldproduktgruppe.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldproduktgruppe.AreaIndex = 2
        Me.fieldproduktgruppe.Caption = "Dienstleistungs-/Produktgruppe"
        Me.fieldproduktgruppe.FieldName = "produktgruppe"
        Me.fieldproduktgruppe.Name = "fieldproduktgruppe"
        Me.fieldproduktgruppe.Width = 250
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 0
        Me.fieldsumme.Caption = "Summe"
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.Name = "fieldsumme"
        Me.fieldsumme.Width = 120
        '
        'fieldSummeRel
        '
        Me.fieldSummeRel.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldSummeRel.AreaIndex = 1
        Me.fieldSummeRel.Caption = "Summe in %"
        Me.fieldSummeRel.FieldName = "summe"
        Me.fieldSummeRel.Name = "fieldSummeRel"
        Me.fieldSummeRel.SummaryDisplayType = DevExpress.Data.PivotGrid.PivotSummaryDisplayType.PercentOfColumn
        Me.fieldSummeRel.Visible = False
        Me.fieldSummeRel.Width = 120
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "bezeichnung"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "id"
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
        Me.PanelControl1.Size = New System.Drawing.Size(778, 34)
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
        'Sms_pro_systemDataSet
        '
        Me.Sms_pro_systemDataSet.DataSetName = "sms_pro_systemDataSet"
        Me.Sms_pro_systemDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'ModStatisticsCustomerView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.CustomViewPivotGrid)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "ModStatisticsCustomerView"
        Me.Size = New System.Drawing.Size(778, 416)
        CType(Me.CustomViewPivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.showDisountCoupon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_systemDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomViewPivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents CheckButton1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckButton2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents showDisountCoupon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DailyPositionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Sms_pro_creditDataSet1 As calrodex.sms_pro_creditDataSet1
    Friend WithEvents DailyPositionsTableAdapter As calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents fieldgeschlecht As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Sms_pro_systemDataSet As calrodex.sms_pro_systemDataSet
    Friend WithEvents fieldproduktgruppe As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldsumme As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldbereich As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldSummeRel As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource

End Class
