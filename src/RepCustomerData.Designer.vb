<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RepCustomerData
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.CaptionField0 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field0 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field1 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field2 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field3 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field4 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field5 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field6 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field7 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field8 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field9 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field10 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field11 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field12 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field13 = New DevExpress.XtraReports.UI.XRLabel
        Me.CaptionField14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Field14 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.customerID = New DevExpress.XtraReports.Parameters.Parameter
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
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelHeadline})
        Me.ReportHeader.Height = 45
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
        Me.labelHeadline.Text = "Kundenkarte"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CaptionField0, Me.Field0, Me.CaptionField1, Me.Field1, Me.CaptionField2, Me.Field2, Me.CaptionField3, Me.Field3, Me.CaptionField4, Me.Field4, Me.CaptionField5, Me.Field5, Me.CaptionField6, Me.Field6, Me.CaptionField7, Me.Field7, Me.CaptionField8, Me.Field8, Me.CaptionField9, Me.Field9, Me.CaptionField10, Me.Field10, Me.CaptionField11, Me.Field11, Me.CaptionField12, Me.Field12, Me.CaptionField13, Me.Field13, Me.CaptionField14, Me.Field14})
        Me.Detail.Height = 370
        Me.Detail.Name = "Detail"
        '
        'CaptionField0
        '
        Me.CaptionField0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField0.StylePriority.UseFont = False
        Me.CaptionField0.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.CaptionField0.Name = "CaptionField0"
        Me.CaptionField0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField0.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField0.Text = "Anrede:"
        '
        'Field0
        '
        Me.Field0.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "anrede", "")})
        Me.Field0.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 0.0!)
        Me.Field0.Name = "Field0"
        Me.Field0.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field0.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field0.Text = ""
        '
        'CaptionField1
        '
        Me.CaptionField1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField1.StylePriority.UseFont = False
        Me.CaptionField1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 22.0!)
        Me.CaptionField1.Name = "CaptionField1"
        Me.CaptionField1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField1.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField1.Text = "Vorname:"
        '
        'Field1
        '
        Me.Field1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vorname", "")})
        Me.Field1.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 22.0!)
        Me.Field1.Name = "Field1"
        Me.Field1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field1.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field1.Text = ""
        '
        'CaptionField2
        '
        Me.CaptionField2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField2.StylePriority.UseFont = False
        Me.CaptionField2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 44.0!)
        Me.CaptionField2.Name = "CaptionField2"
        Me.CaptionField2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField2.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField2.Text = "Nachname:"
        '
        'Field2
        '
        Me.Field2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nachname", "")})
        Me.Field2.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 44.0!)
        Me.Field2.Name = "Field2"
        Me.Field2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field2.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field2.Text = ""
        '
        'CaptionField3
        '
        Me.CaptionField3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField3.StylePriority.UseFont = False
        Me.CaptionField3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 66.0!)
        Me.CaptionField3.Name = "CaptionField3"
        Me.CaptionField3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField3.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField3.Text = "Straße:"
        '
        'Field3
        '
        Me.Field3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "strasse", "")})
        Me.Field3.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 66.0!)
        Me.Field3.Name = "Field3"
        Me.Field3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field3.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field3.Text = ""
        '
        'CaptionField4
        '
        Me.CaptionField4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField4.StylePriority.UseFont = False
        Me.CaptionField4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 88.0!)
        Me.CaptionField4.Name = "CaptionField4"
        Me.CaptionField4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField4.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField4.Text = "PLZ:"
        '
        'Field4
        '
        Me.Field4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plz", "")})
        Me.Field4.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 88.0!)
        Me.Field4.Name = "Field4"
        Me.Field4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field4.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field4.Text = ""
        '
        'CaptionField5
        '
        Me.CaptionField5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField5.StylePriority.UseFont = False
        Me.CaptionField5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 110.0!)
        Me.CaptionField5.Name = "CaptionField5"
        Me.CaptionField5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField5.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField5.Text = "Ort:"
        '
        'Field5
        '
        Me.Field5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ort", "")})
        Me.Field5.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 110.0!)
        Me.Field5.Name = "Field5"
        Me.Field5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field5.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field5.Text = ""
        '
        'CaptionField6
        '
        Me.CaptionField6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField6.StylePriority.UseFont = False
        Me.CaptionField6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 132.0!)
        Me.CaptionField6.Name = "CaptionField6"
        Me.CaptionField6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField6.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField6.Text = "Telefon:"
        '
        'Field6
        '
        Me.Field6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "telefon", "")})
        Me.Field6.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 132.0!)
        Me.Field6.Name = "Field6"
        Me.Field6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field6.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field6.Text = ""
        '
        'CaptionField7
        '
        Me.CaptionField7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField7.StylePriority.UseFont = False
        Me.CaptionField7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 154.0!)
        Me.CaptionField7.Name = "CaptionField7"
        Me.CaptionField7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField7.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField7.Text = "Mobil:"
        '
        'Field7
        '
        Me.Field7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mobil", "")})
        Me.Field7.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 154.0!)
        Me.Field7.Name = "Field7"
        Me.Field7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field7.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field7.Text = ""
        '
        'CaptionField8
        '
        Me.CaptionField8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField8.StylePriority.UseFont = False
        Me.CaptionField8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 176.0!)
        Me.CaptionField8.Name = "CaptionField8"
        Me.CaptionField8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField8.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField8.Text = "E-Mail:"
        '
        'Field8
        '
        Me.Field8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "email", "")})
        Me.Field8.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 176.0!)
        Me.Field8.Name = "Field8"
        Me.Field8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field8.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field8.Text = ""
        '
        'CaptionField9
        '
        Me.CaptionField9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField9.StylePriority.UseFont = False
        Me.CaptionField9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 198.0!)
        Me.CaptionField9.Name = "CaptionField9"
        Me.CaptionField9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField9.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField9.Text = "Geburtstag:"
        '
        'Field9
        '
        Me.Field9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "geburtstag", "{0:dd.MM.yyyy}")})
        Me.Field9.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 198.0!)
        Me.Field9.Name = "Field9"
        Me.Field9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field9.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field9.Text = ""
        '
        'CaptionField10
        '
        Me.CaptionField10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField10.StylePriority.UseFont = False
        Me.CaptionField10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 220.0!)
        Me.CaptionField10.Name = "CaptionField10"
        Me.CaptionField10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField10.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField10.Text = "Erster Besuch:"
        '
        'Field10
        '
        Me.Field10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "erster_besuch", "{0:dd.MM.yyyy}")})
        Me.Field10.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 220.0!)
        Me.Field10.Name = "Field10"
        Me.Field10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field10.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field10.Text = ""
        '
        'CaptionField11
        '
        Me.CaptionField11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField11.StylePriority.UseFont = False
        Me.CaptionField11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 242.0!)
        Me.CaptionField11.Name = "CaptionField11"
        Me.CaptionField11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField11.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField11.Text = "Letzter Besuch:"
        '
        'Field11
        '
        Me.Field11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "letzter_besuch", "{0:dd.MM.yyyy}")})
        Me.Field11.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 242.0!)
        Me.Field11.Name = "Field11"
        Me.Field11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field11.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field11.Text = ""
        '
        'CaptionField12
        '
        Me.CaptionField12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField12.StylePriority.UseFont = False
        Me.CaptionField12.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 264.0!)
        Me.CaptionField12.Name = "CaptionField12"
        Me.CaptionField12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField12.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField12.Text = "Anzahl Besuche:"
        '
        'Field12
        '
        Me.Field12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "anzahl_besuche", "")})
        Me.Field12.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 264.0!)
        Me.Field12.Name = "Field12"
        Me.Field12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field12.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field12.Text = ""
        '
        'CaptionField13
        '
        Me.CaptionField13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField13.StylePriority.UseFont = False
        Me.CaptionField13.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 286.0!)
        Me.CaptionField13.Name = "CaptionField13"
        Me.CaptionField13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField13.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField13.Text = "Bonuspunkte:"
        '
        'Field13
        '
        Me.Field13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "bonus_credits", "")})
        Me.Field13.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 286.0!)
        Me.Field13.Name = "Field13"
        Me.Field13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field13.SizeF = New System.Drawing.SizeF(520.0!, 20.0!)
        Me.Field13.Text = ""
        '
        'CaptionField14
        '
        Me.CaptionField14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionField14.StylePriority.UseFont = False
        Me.CaptionField14.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 308.0!)
        Me.CaptionField14.Name = "CaptionField14"
        Me.CaptionField14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.CaptionField14.SizeF = New System.Drawing.SizeF(150.0!, 20.0!)
        Me.CaptionField14.Text = "Bemerkungen:"
        '
        'Field14
        '
        Me.Field14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "bemerkungen", "")})
        Me.Field14.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 308.0!)
        Me.Field14.Name = "Field14"
        Me.Field14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Field14.SizeF = New System.Drawing.SizeF(520.0!, 40.0!)
        Me.Field14.Text = ""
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
        'customerID
        '
        Me.customerID.Name = "customerID"
        Me.customerID.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.customerID.Visible = False
        '
        'RepCustomerData
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.Detail, Me.PageFooter})
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(60, 60, 50, 50)
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.customerID})
        Me.RequestParameters = False
        Me.Version = "10.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents labelHeadline As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents CaptionField0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field0 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionField14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Field14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents customerID As DevExpress.XtraReports.Parameters.Parameter
End Class
