<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RepInventory
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Visual Basic Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Microsoft Visual Basic Report Designer
    'It can be modified using the Microsoft Visual Basic Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.labelHeadline = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelDate = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelDate = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelResponsible = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelResponsible = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelValueTarget = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelValueTarget = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelValueActual = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelValueActual = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.HeaderCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol6 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.LabelGroup = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol5 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol6 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.InvID = New DevExpress.XtraReports.Parameters.Parameter
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Height = 50
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.Height = 50
        Me.BottomMargin.Name = "BottomMargin"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelHeadline, Me.CaptionLabelDate, Me.LabelDate, Me.CaptionLabelResponsible, Me.LabelResponsible, Me.CaptionLabelValueTarget, Me.LabelValueTarget, Me.CaptionLabelValueActual, Me.LabelValueActual})
        Me.ReportHeader.Height = 143
        Me.ReportHeader.Name = "ReportHeader"
        '
        'labelHeadline
        '
        Me.labelHeadline.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.labelHeadline.StylePriority.UseFont = False
        Me.labelHeadline.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.labelHeadline.Name = "labelHeadline"
        Me.labelHeadline.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.labelHeadline.SizeF = New System.Drawing.SizeF(700.0!, 30.0!)
        Me.labelHeadline.Text = "Inventur"
        '
        'CaptionLabelDate
        '
        Me.CaptionLabelDate.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.0!)
        Me.CaptionLabelDate.Name = "CaptionLabelDate"
        Me.CaptionLabelDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelDate.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelDate.Text = "Datum:"
        '
        'LabelDate
        '
        Me.LabelDate.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 40.0!)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelDate.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelDate.Text = ""
        '
        'CaptionLabelResponsible
        '
        Me.CaptionLabelResponsible.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 62.0!)
        Me.CaptionLabelResponsible.Name = "CaptionLabelResponsible"
        Me.CaptionLabelResponsible.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelResponsible.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelResponsible.Text = "Verantwortlich:"
        '
        'LabelResponsible
        '
        Me.LabelResponsible.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 62.0!)
        Me.LabelResponsible.Name = "LabelResponsible"
        Me.LabelResponsible.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelResponsible.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelResponsible.Text = ""
        '
        'CaptionLabelValueTarget
        '
        Me.CaptionLabelValueTarget.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 84.0!)
        Me.CaptionLabelValueTarget.Name = "CaptionLabelValueTarget"
        Me.CaptionLabelValueTarget.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelValueTarget.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelValueTarget.Text = "Warenwert Soll:"
        '
        'LabelValueTarget
        '
        Me.LabelValueTarget.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 84.0!)
        Me.LabelValueTarget.Name = "LabelValueTarget"
        Me.LabelValueTarget.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelValueTarget.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelValueTarget.Text = ""
        '
        'CaptionLabelValueActual
        '
        Me.CaptionLabelValueActual.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 106.0!)
        Me.CaptionLabelValueActual.Name = "CaptionLabelValueActual"
        Me.CaptionLabelValueActual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelValueActual.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelValueActual.Text = "Warenwert Ist:"
        '
        'LabelValueActual
        '
        Me.LabelValueActual.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 106.0!)
        Me.LabelValueActual.Name = "LabelValueActual"
        Me.LabelValueActual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelValueActual.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelValueActual.Text = ""
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCol0, Me.HeaderCol1, Me.HeaderCol2, Me.HeaderCol3, Me.HeaderCol4, Me.HeaderCol5, Me.HeaderCol6})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        '
        'HeaderCol0
        '
        Me.HeaderCol0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol0.StylePriority.UseFont = False
        Me.HeaderCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.HeaderCol0.Name = "HeaderCol0"
        Me.HeaderCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol0.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol0.Text = "Art.-Nr."
        '
        'HeaderCol1
        '
        Me.HeaderCol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol1.StylePriority.UseFont = False
        Me.HeaderCol1.LocationFloat = New DevExpress.Utils.PointFloat(80.0!, 0.0!)
        Me.HeaderCol1.Name = "HeaderCol1"
        Me.HeaderCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol1.SizeF = New System.Drawing.SizeF(260.0!, 20.0!)
        Me.HeaderCol1.Text = "Bezeichnung"
        '
        'HeaderCol2
        '
        Me.HeaderCol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol2.StylePriority.UseFont = False
        Me.HeaderCol2.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.HeaderCol2.Name = "HeaderCol2"
        Me.HeaderCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol2.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol2.StylePriority.UseTextAlignment = False
        Me.HeaderCol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol2.Text = "Soll"
        '
        'HeaderCol3
        '
        Me.HeaderCol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol3.StylePriority.UseFont = False
        Me.HeaderCol3.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.HeaderCol3.Name = "HeaderCol3"
        Me.HeaderCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol3.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol3.StylePriority.UseTextAlignment = False
        Me.HeaderCol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol3.Text = "Ist"
        '
        'HeaderCol4
        '
        Me.HeaderCol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol4.StylePriority.UseFont = False
        Me.HeaderCol4.LocationFloat = New DevExpress.Utils.PointFloat(460.0!, 0.0!)
        Me.HeaderCol4.Name = "HeaderCol4"
        Me.HeaderCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol4.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.HeaderCol4.StylePriority.UseTextAlignment = False
        Me.HeaderCol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol4.Text = "Differenz"
        '
        'HeaderCol5
        '
        Me.HeaderCol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol5.StylePriority.UseFont = False
        Me.HeaderCol5.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 0.0!)
        Me.HeaderCol5.Name = "HeaderCol5"
        Me.HeaderCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol5.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.HeaderCol5.StylePriority.UseTextAlignment = False
        Me.HeaderCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol5.Text = "EK-Preis"
        '
        'HeaderCol6
        '
        Me.HeaderCol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol6.StylePriority.UseFont = False
        Me.HeaderCol6.LocationFloat = New DevExpress.Utils.PointFloat(600.0!, 0.0!)
        Me.HeaderCol6.Name = "HeaderCol6"
        Me.HeaderCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol6.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.HeaderCol6.StylePriority.UseTextAlignment = False
        Me.HeaderCol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCol6.Text = "Wert Ist"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelGroup})
        Me.GroupHeader1.Height = 28
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("gruppe", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'LabelGroup
        '
        Me.LabelGroup.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gruppe", "")})
        Me.LabelGroup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGroup.StylePriority.UseFont = False
        Me.LabelGroup.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 4.0!)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelGroup.SizeF = New System.Drawing.SizeF(400.0!, 20.0!)
        Me.LabelGroup.Text = ""
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCol0, Me.DetailCol1, Me.DetailCol2, Me.DetailCol3, Me.DetailCol4, Me.DetailCol5, Me.DetailCol6})
        Me.Detail.Height = 20
        Me.Detail.Name = "Detail"
        Me.Detail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("bezeichnung", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'DetailCol0
        '
        Me.DetailCol0.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "interne_artikel_nr", "")})
        Me.DetailCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailCol0.Name = "DetailCol0"
        Me.DetailCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol0.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol0.Text = ""
        '
        'DetailCol1
        '
        Me.DetailCol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "bezeichnung", "")})
        Me.DetailCol1.LocationFloat = New DevExpress.Utils.PointFloat(80.0!, 0.0!)
        Me.DetailCol1.Name = "DetailCol1"
        Me.DetailCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol1.SizeF = New System.Drawing.SizeF(260.0!, 20.0!)
        Me.DetailCol1.Text = ""
        '
        'DetailCol2
        '
        Me.DetailCol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "soll", "")})
        Me.DetailCol2.LocationFloat = New DevExpress.Utils.PointFloat(340.0!, 0.0!)
        Me.DetailCol2.Name = "DetailCol2"
        Me.DetailCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol2.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol2.StylePriority.UseTextAlignment = False
        Me.DetailCol2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol2.Text = ""
        '
        'DetailCol3
        '
        Me.DetailCol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ist", "")})
        Me.DetailCol3.LocationFloat = New DevExpress.Utils.PointFloat(400.0!, 0.0!)
        Me.DetailCol3.Name = "DetailCol3"
        Me.DetailCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol3.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol3.StylePriority.UseTextAlignment = False
        Me.DetailCol3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol3.Text = ""
        '
        'DetailCol4
        '
        Me.DetailCol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "differenz", "")})
        Me.DetailCol4.LocationFloat = New DevExpress.Utils.PointFloat(460.0!, 0.0!)
        Me.DetailCol4.Name = "DetailCol4"
        Me.DetailCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol4.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.DetailCol4.StylePriority.UseTextAlignment = False
        Me.DetailCol4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol4.Text = ""
        '
        'DetailCol5
        '
        Me.DetailCol5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ek_preis", "{0:n2}")})
        Me.DetailCol5.LocationFloat = New DevExpress.Utils.PointFloat(530.0!, 0.0!)
        Me.DetailCol5.Name = "DetailCol5"
        Me.DetailCol5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol5.SizeF = New System.Drawing.SizeF(70.0!, 20.0!)
        Me.DetailCol5.StylePriority.UseTextAlignment = False
        Me.DetailCol5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol5.Text = ""
        '
        'DetailCol6
        '
        Me.DetailCol6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wert", "{0:n2}")})
        Me.DetailCol6.LocationFloat = New DevExpress.Utils.PointFloat(600.0!, 0.0!)
        Me.DetailCol6.Name = "DetailCol6"
        Me.DetailCol6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol6.SizeF = New System.Drawing.SizeF(80.0!, 20.0!)
        Me.DetailCol6.StylePriority.UseTextAlignment = False
        Me.DetailCol6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCol6.Text = ""
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Format = "Seite {0} von {1}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(480.0!, 5.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(200.0!, 20.0!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'InvID
        '
        Me.InvID.Name = "InvID"
        Me.InvID.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.InvID.Visible = False
        '
        'RepInventory
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.GroupHeader1, Me.Detail, Me.PageFooter})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(60, 60, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.InvID})
        Me.RequestParameters = False
        Me.Version = "10.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents labelHeadline As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelResponsible As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelResponsible As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelValueTarget As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelValueTarget As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelValueActual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelValueActual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents LabelGroup As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents InvID As DevExpress.XtraReports.Parameters.Parameter
End Class
