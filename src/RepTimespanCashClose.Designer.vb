<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepTimespanCashClose
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPivotGrid1 = New DevExpress.XtraReports.UI.XRPivotGrid
        Me.CloseCashAccountTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter
        Me.Sms_pro_creditDataSet11 = New calrodex.sms_pro_creditDataSet1
        Me.fieldbereich = New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
        Me.fieldsumme = New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
        Me.fieldmitarbeiter = New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
        Me.fieldproduktgruppe = New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
        Me.DailyPositionsTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Title = New DevExpress.XtraReports.UI.XRControlStyle
        Me.FieldCaption = New DevExpress.XtraReports.UI.XRControlStyle
        Me.PageInfo = New DevExpress.XtraReports.UI.XRControlStyle
        Me.DataField = New DevExpress.XtraReports.UI.XRControlStyle
        Me.ReportHeaderBand1 = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelZeitraum = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelKasse = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.labelHeadline = New DevExpress.XtraReports.UI.XRLabel
        Me.AusgabeTableAdapter = New calrodex.sms_pro_creditDataSet1TableAdapters.ausgabeTableAdapter
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.XrPivotGridField1 = New DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
        CType(Me.Sms_pro_creditDataSet11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Dpi = 254.0!
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.PrintOnEmptyDataSource = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Detail.Visible = False
        '
        'XrPivotGrid1
        '
        Me.XrPivotGrid1.Appearance.Cell.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.CustomTotalCell.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.FieldHeader.Font = New System.Drawing.Font("Arial Narrow", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrPivotGrid1.Appearance.FieldValue.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.FieldValueGrandTotal.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.FieldValueTotal.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.FilterSeparator.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.GrandTotalCell.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.HeaderGroupLine.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.Lines.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.Appearance.TotalCell.Font = New System.Drawing.Font("Arial Narrow", 8.0!)
        Me.XrPivotGrid1.DataAdapter = Me.CloseCashAccountTableAdapter
        Me.XrPivotGrid1.DataMember = "closeCashAccount"
        Me.XrPivotGrid1.DataSource = Me.Sms_pro_creditDataSet11
        Me.XrPivotGrid1.Dpi = 254.0!
        Me.XrPivotGrid1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldbereich, Me.fieldsumme, Me.fieldmitarbeiter, Me.fieldproduktgruppe})
        Me.XrPivotGrid1.Location = New System.Drawing.Point(42, 318)
        Me.XrPivotGrid1.Name = "XrPivotGrid1"
        Me.XrPivotGrid1.Size = New System.Drawing.Size(550, 127)
        '
        'CloseCashAccountTableAdapter
        '
        Me.CloseCashAccountTableAdapter.ClearBeforeFill = True
        '
        'Sms_pro_creditDataSet11
        '
        Me.Sms_pro_creditDataSet11.DataSetName = "sms_pro_creditDataSet1"
        Me.Sms_pro_creditDataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'fieldbereich
        '
        Me.fieldbereich.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldbereich.AreaIndex = 0
        Me.fieldbereich.Caption = "Bereich"
        Me.fieldbereich.FieldName = "bereich"
        Me.fieldbereich.GrandTotalText = "Summe nach Produkt"
        Me.fieldbereich.Name = "fieldbereich"
        Me.fieldbereich.SortOrder = DevExpress.XtraPivotGrid.PivotSortOrder.Descending
        Me.fieldbereich.TotalValueFormat.FormatString = "c2"
        Me.fieldbereich.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fieldsumme
        '
        Me.fieldsumme.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldsumme.AreaIndex = 0
        Me.fieldsumme.Caption = "Summe"
        Me.fieldsumme.CellFormat.FormatString = "c2"
        Me.fieldsumme.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldsumme.EmptyValueText = "0"
        Me.fieldsumme.FieldName = "summe"
        Me.fieldsumme.GrandTotalCellFormat.FormatString = "c2"
        Me.fieldsumme.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldsumme.GrandTotalText = "Summe"
        Me.fieldsumme.Name = "fieldsumme"
        '
        'fieldmitarbeiter
        '
        Me.fieldmitarbeiter.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldmitarbeiter.AreaIndex = 0
        Me.fieldmitarbeiter.Caption = "Mitarbeiter"
        Me.fieldmitarbeiter.FieldName = "mitarbeiter"
        Me.fieldmitarbeiter.GrandTotalCellFormat.FormatString = "c2"
        Me.fieldmitarbeiter.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldmitarbeiter.GrandTotalText = "Sum. per MA"
        Me.fieldmitarbeiter.Name = "fieldmitarbeiter"
        Me.fieldmitarbeiter.TotalValueFormat.FormatString = "c2"
        Me.fieldmitarbeiter.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'fieldproduktgruppe
        '
        Me.fieldproduktgruppe.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldproduktgruppe.AreaIndex = 1
        Me.fieldproduktgruppe.Caption = "Prod.Grp."
        Me.fieldproduktgruppe.FieldName = "produktgruppe"
        Me.fieldproduktgruppe.Name = "fieldproduktgruppe"
        '
        'DailyPositionsTableAdapter
        '
        Me.DailyPositionsTableAdapter.ClearBeforeFill = True
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Dpi = 254.0!
        Me.XrPageInfo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo2.Format = "Seite {0} von {1}"
        Me.XrPageInfo2.Location = New System.Drawing.Point(847, 42)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo2.Size = New System.Drawing.Size(795, 58)
        Me.XrPageInfo2.StyleName = "PageInfo"
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254.0!
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.Location = New System.Drawing.Point(21, 42)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo1.Size = New System.Drawing.Size(795, 58)
        Me.XrPageInfo1.StyleName = "PageInfo"
        Me.XrPageInfo1.StylePriority.UseFont = False
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.White
        Me.Title.BorderColor = System.Drawing.SystemColors.ControlText
        Me.Title.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Title.BorderWidth = 1
        Me.Title.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Bold)
        Me.Title.ForeColor = System.Drawing.Color.Maroon
        Me.Title.Name = "Title"
        '
        'FieldCaption
        '
        Me.FieldCaption.BackColor = System.Drawing.Color.White
        Me.FieldCaption.BorderColor = System.Drawing.SystemColors.ControlText
        Me.FieldCaption.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FieldCaption.BorderWidth = 1
        Me.FieldCaption.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FieldCaption.ForeColor = System.Drawing.Color.Maroon
        Me.FieldCaption.Name = "FieldCaption"
        '
        'PageInfo
        '
        Me.PageInfo.BackColor = System.Drawing.Color.White
        Me.PageInfo.BorderColor = System.Drawing.SystemColors.ControlText
        Me.PageInfo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageInfo.BorderWidth = 1
        Me.PageInfo.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PageInfo.Name = "PageInfo"
        '
        'DataField
        '
        Me.DataField.BackColor = System.Drawing.Color.White
        Me.DataField.BorderColor = System.Drawing.SystemColors.ControlText
        Me.DataField.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DataField.BorderWidth = 1
        Me.DataField.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DataField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataField.Name = "DataField"
        '
        'ReportHeaderBand1
        '
        Me.ReportHeaderBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPivotGrid1, Me.XrLabel3, Me.LabelZeitraum, Me.LabelKasse, Me.XrLabel1, Me.labelHeadline})
        Me.ReportHeaderBand1.Dpi = 254.0!
        Me.ReportHeaderBand1.Height = 466
        Me.ReportHeaderBand1.Name = "ReportHeaderBand1"
        '
        'XrLabel3
        '
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.XrLabel3.Location = New System.Drawing.Point(42, 212)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(212, 64)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Zeitraum:"
        '
        'LabelZeitraum
        '
        Me.LabelZeitraum.Dpi = 254.0!
        Me.LabelZeitraum.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.LabelZeitraum.Location = New System.Drawing.Point(339, 212)
        Me.LabelZeitraum.Name = "LabelZeitraum"
        Me.LabelZeitraum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelZeitraum.Size = New System.Drawing.Size(635, 64)
        Me.LabelZeitraum.StylePriority.UseFont = False
        '
        'LabelKasse
        '
        Me.LabelKasse.Dpi = 254.0!
        Me.LabelKasse.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.LabelKasse.Location = New System.Drawing.Point(339, 148)
        Me.LabelKasse.Name = "LabelKasse"
        Me.LabelKasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelKasse.Size = New System.Drawing.Size(635, 64)
        Me.LabelKasse.StylePriority.UseFont = False
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.XrLabel1.Location = New System.Drawing.Point(42, 148)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(212, 64)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Kasse:"
        '
        'labelHeadline
        '
        Me.labelHeadline.Dpi = 254.0!
        Me.labelHeadline.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelHeadline.Location = New System.Drawing.Point(15, 15)
        Me.labelHeadline.Name = "labelHeadline"
        Me.labelHeadline.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.labelHeadline.Size = New System.Drawing.Size(1636, 84)
        Me.labelHeadline.StyleName = "Title"
        Me.labelHeadline.StylePriority.UseFont = False
        Me.labelHeadline.Text = "Dienstleistungs- und Verkaufsstatistik"
        '
        'AusgabeTableAdapter
        '
        Me.AusgabeTableAdapter.ClearBeforeFill = True
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel19, Me.XrLabel18})
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.Height = 124
        Me.TopMargin.Name = "TopMargin"
        '
        'XrLabel19
        '
        Me.XrLabel19.Dpi = 254.0!
        Me.XrLabel19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel19.Location = New System.Drawing.Point(21, 42)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel19.Size = New System.Drawing.Size(360, 64)
        Me.XrLabel19.Text = "Salonpilot Report"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.Dpi = 254.0!
        Me.XrLabel18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel18.Location = New System.Drawing.Point(1270, 42)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel18.Size = New System.Drawing.Size(402, 64)
        Me.XrLabel18.Text = "(c) 2008, Dravania Solutions"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrPageInfo2})
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.Height = 165
        Me.BottomMargin.Name = "BottomMargin"
        '
        'XrPivotGridField1
        '
        Me.XrPivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.XrPivotGridField1.AreaIndex = 1
        Me.XrPivotGridField1.Caption = "Prod.Grp."
        Me.XrPivotGridField1.FieldName = "produktgruppe"
        Me.XrPivotGridField1.Name = "XrPivotGridField1"
        '
        'RepTimespanCashClose
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.ReportHeaderBand1, Me.TopMargin, Me.BottomMargin})
        Me.DataAdapter = Me.CloseCashAccountTableAdapter
        Me.DataMember = "closeCashAccount"
        Me.DataSource = Me.Sms_pro_creditDataSet11
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(254, 132, 124, 165)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.Title, Me.FieldCaption, Me.PageInfo, Me.DataField})
        Me.Version = "8.1"
        CType(Me.Sms_pro_creditDataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Title As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FieldCaption As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents DataField As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportHeaderBand1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents labelHeadline As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Sms_pro_creditDataSet11 As sms_pro_creditDataSet1
    Friend WithEvents AusgabeTableAdapter As sms_pro_creditDataSet1TableAdapters.ausgabeTableAdapter
    Friend WithEvents DailyPositionsTableAdapter As sms_pro_creditDataSet1TableAdapters.dailyPositionsTableAdapter
    Friend WithEvents XrPivotGrid1 As DevExpress.XtraReports.UI.XRPivotGrid
    Friend WithEvents fieldbereich As DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
    Friend WithEvents fieldsumme As DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
    Friend WithEvents fieldmitarbeiter As DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents CloseCashAccountTableAdapter As sms_pro_creditDataSet1TableAdapters.closeCashAccountTableAdapter
    Friend WithEvents LabelKasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelZeitraum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents fieldproduktgruppe As DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
    Friend WithEvents XrPivotGridField1 As DevExpress.XtraReports.UI.PivotGrid.XRPivotGridField
End Class
