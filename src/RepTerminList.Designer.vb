<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RepTerminList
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
        Me.CaptionLabelPeriod = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelPeriod = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionLabelCount = New DevExpress.XtraReports.UI.XRLabel
        Me.LabelCount = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.HeaderCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.HeaderCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.LabelDay = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailCol0 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol2 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol3 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailCol4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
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
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelHeadline, Me.CaptionLabelPeriod, Me.LabelPeriod, Me.CaptionLabelCount, Me.LabelCount})
        Me.ReportHeader.Height = 99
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
        Me.labelHeadline.Text = "Terminplan"
        '
        'CaptionLabelPeriod
        '
        Me.CaptionLabelPeriod.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 40.0!)
        Me.CaptionLabelPeriod.Name = "CaptionLabelPeriod"
        Me.CaptionLabelPeriod.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelPeriod.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelPeriod.Text = "Zeitraum:"
        '
        'LabelPeriod
        '
        Me.LabelPeriod.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 40.0!)
        Me.LabelPeriod.Name = "LabelPeriod"
        Me.LabelPeriod.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelPeriod.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelPeriod.Text = ""
        '
        'CaptionLabelCount
        '
        Me.CaptionLabelCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 62.0!)
        Me.CaptionLabelCount.Name = "CaptionLabelCount"
        Me.CaptionLabelCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionLabelCount.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.CaptionLabelCount.Text = "Termine:"
        '
        'LabelCount
        '
        Me.LabelCount.LocationFloat = New DevExpress.Utils.PointFloat(180.0!, 62.0!)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelCount.SizeF = New System.Drawing.SizeF(300.0!, 20.0!)
        Me.LabelCount.Text = ""
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCol0, Me.HeaderCol1, Me.HeaderCol2, Me.HeaderCol3, Me.HeaderCol4})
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
        Me.HeaderCol0.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol0.Text = "Beginn"
        '
        'HeaderCol1
        '
        Me.HeaderCol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol1.StylePriority.UseFont = False
        Me.HeaderCol1.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.HeaderCol1.Name = "HeaderCol1"
        Me.HeaderCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol1.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.HeaderCol1.Text = "Ende"
        '
        'HeaderCol2
        '
        Me.HeaderCol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol2.StylePriority.UseFont = False
        Me.HeaderCol2.LocationFloat = New DevExpress.Utils.PointFloat(120.0!, 0.0!)
        Me.HeaderCol2.Name = "HeaderCol2"
        Me.HeaderCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol2.SizeF = New System.Drawing.SizeF(120.0!, 20.0!)
        Me.HeaderCol2.Text = "Mitarbeiter"
        '
        'HeaderCol3
        '
        Me.HeaderCol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol3.StylePriority.UseFont = False
        Me.HeaderCol3.LocationFloat = New DevExpress.Utils.PointFloat(240.0!, 0.0!)
        Me.HeaderCol3.Name = "HeaderCol3"
        Me.HeaderCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol3.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.HeaderCol3.Text = "Kunde"
        '
        'HeaderCol4
        '
        Me.HeaderCol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCol4.StylePriority.UseFont = False
        Me.HeaderCol4.LocationFloat = New DevExpress.Utils.PointFloat(420.0!, 0.0!)
        Me.HeaderCol4.Name = "HeaderCol4"
        Me.HeaderCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.HeaderCol4.SizeF = New System.Drawing.SizeF(260.0!, 20.0!)
        Me.HeaderCol4.Text = "Betreff"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelDay})
        Me.GroupHeader1.Height = 28
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("tag", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'LabelDay
        '
        Me.LabelDay.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tagtext", "")})
        Me.LabelDay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDay.StylePriority.UseFont = False
        Me.LabelDay.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 4.0!)
        Me.LabelDay.Name = "LabelDay"
        Me.LabelDay.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.LabelDay.SizeF = New System.Drawing.SizeF(400.0!, 20.0!)
        Me.LabelDay.Text = ""
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCol0, Me.DetailCol1, Me.DetailCol2, Me.DetailCol3, Me.DetailCol4})
        Me.Detail.Height = 20
        Me.Detail.Name = "Detail"
        Me.Detail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("start_datum", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'DetailCol0
        '
        Me.DetailCol0.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "start_datum", "{0:HH:mm}")})
        Me.DetailCol0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailCol0.Name = "DetailCol0"
        Me.DetailCol0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol0.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol0.Text = ""
        '
        'DetailCol1
        '
        Me.DetailCol1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ende_datum", "{0:HH:mm}")})
        Me.DetailCol1.LocationFloat = New DevExpress.Utils.PointFloat(60.0!, 0.0!)
        Me.DetailCol1.Name = "DetailCol1"
        Me.DetailCol1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol1.SizeF = New System.Drawing.SizeF(60.0!, 20.0!)
        Me.DetailCol1.Text = ""
        '
        'DetailCol2
        '
        Me.DetailCol2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mitarbeiter", "")})
        Me.DetailCol2.LocationFloat = New DevExpress.Utils.PointFloat(120.0!, 0.0!)
        Me.DetailCol2.Name = "DetailCol2"
        Me.DetailCol2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol2.SizeF = New System.Drawing.SizeF(120.0!, 20.0!)
        Me.DetailCol2.Text = ""
        '
        'DetailCol3
        '
        Me.DetailCol3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "kundenname", "")})
        Me.DetailCol3.LocationFloat = New DevExpress.Utils.PointFloat(240.0!, 0.0!)
        Me.DetailCol3.Name = "DetailCol3"
        Me.DetailCol3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol3.SizeF = New System.Drawing.SizeF(180.0!, 20.0!)
        Me.DetailCol3.Text = ""
        '
        'DetailCol4
        '
        Me.DetailCol4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "betreff", "")})
        Me.DetailCol4.LocationFloat = New DevExpress.Utils.PointFloat(420.0!, 0.0!)
        Me.DetailCol4.Name = "DetailCol4"
        Me.DetailCol4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DetailCol4.SizeF = New System.Drawing.SizeF(260.0!, 20.0!)
        Me.DetailCol4.Text = ""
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
        'RepTerminList
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.GroupHeader1, Me.Detail, Me.PageFooter})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(60, 60, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "10.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents labelHeadline As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelPeriod As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelPeriod As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabelCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelCount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents LabelDay As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailCol0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCol4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
End Class
