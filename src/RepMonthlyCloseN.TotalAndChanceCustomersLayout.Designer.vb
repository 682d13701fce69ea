Partial Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

    'HINWEIS: Die folgende Prozedur ist für den Designer erforderlich
    'Das Bearbeiten ist mit dem Microsoft Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'TotalTotalValPerCust
        '
        Me.TotalTotalValPerCust.StylePriority.UseFont = False
        Me.TotalTotalValPerCust.StylePriority.UseTextAlignment = False
        Me.TotalTotalValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTakeHomeValPerCust
        '
        Me.TotalTakeHomeValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTakeHomeValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTakeHomeValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 75.0!)
        Me.TotalTakeHomeValPerCust.Name = "TotalTakeHomeValPerCust"
        Me.TotalTakeHomeValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTakeHomeValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.TotalTakeHomeValPerCust.StylePriority.UseBorders = False
        Me.TotalTakeHomeValPerCust.StylePriority.UseFont = False
        Me.TotalTakeHomeValPerCust.StylePriority.UseTextAlignment = False
        Me.TotalTakeHomeValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalServValPerCust
        '
        Me.TotalServValPerCust.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.TotalServValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalServValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 50.0!)
        Me.TotalServValPerCust.Name = "TotalServValPerCust"
        Me.TotalServValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalServValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.TotalServValPerCust.StylePriority.UseBorders = False
        Me.TotalServValPerCust.StylePriority.UseFont = False
        Me.TotalServValPerCust.StylePriority.UseTextAlignment = False
        Me.TotalServValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalServAmtPerCust
        '
        Me.TotalServAmtPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalServAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalServAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 50.0!)
        Me.TotalServAmtPerCust.Name = "TotalServAmtPerCust"
        Me.TotalServAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalServAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.TotalServAmtPerCust.StylePriority.UseBorders = False
        Me.TotalServAmtPerCust.StylePriority.UseFont = False
        Me.TotalServAmtPerCust.StylePriority.UseTextAlignment = False
        Me.TotalServAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTakeHomeAmtPerCust
        '
        Me.TotalTakeHomeAmtPerCust.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTakeHomeAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTakeHomeAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 75.0!)
        Me.TotalTakeHomeAmtPerCust.Name = "TotalTakeHomeAmtPerCust"
        Me.TotalTakeHomeAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTakeHomeAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.TotalTakeHomeAmtPerCust.StylePriority.UseBorders = False
        Me.TotalTakeHomeAmtPerCust.StylePriority.UseFont = False
        Me.TotalTakeHomeAmtPerCust.StylePriority.UseTextAlignment = False
        Me.TotalTakeHomeAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTakeHomeRel
        '
        Me.TotalTakeHomeRel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.TotalTakeHomeRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTakeHomeRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 75.0!)
        Me.TotalTakeHomeRel.Name = "TotalTakeHomeRel"
        Me.TotalTakeHomeRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTakeHomeRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.TotalTakeHomeRel.StylePriority.UseBorders = False
        Me.TotalTakeHomeRel.StylePriority.UseFont = False
        Me.TotalTakeHomeRel.StylePriority.UseTextAlignment = False
        Me.TotalTakeHomeRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalServRel
        '
        Me.TotalServRel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalServRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalServRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 50.0!)
        Me.TotalServRel.Name = "TotalServRel"
        Me.TotalServRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalServRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.TotalServRel.StylePriority.UseBorders = False
        Me.TotalServRel.StylePriority.UseFont = False
        Me.TotalServRel.StylePriority.UseTextAlignment = False
        Me.TotalServRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTotalAbs
        '
        Me.TotalTotalAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTotalAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTotalAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 100.0!)
        Me.TotalTotalAbs.Name = "TotalTotalAbs"
        Me.TotalTotalAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTotalAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.TotalTotalAbs.StylePriority.UseBorders = False
        Me.TotalTotalAbs.StylePriority.UseFont = False
        Me.TotalTotalAbs.StylePriority.UseTextAlignment = False
        Me.TotalTotalAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel69
        '
        Me.XrLabel69.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel69.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 33.0!)
        Me.XrLabel69.Name = "XrLabel69"
        Me.XrLabel69.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel69.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel69.StylePriority.UseFont = False
        Me.XrLabel69.StylePriority.UseTextAlignment = False
        Me.XrLabel69.Text = "Anz./Kd."
        Me.XrLabel69.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel70
        '
        Me.XrLabel70.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel70.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 33.0!)
        Me.XrLabel70.Name = "XrLabel70"
        Me.XrLabel70.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel70.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel70.StylePriority.UseFont = False
        Me.XrLabel70.StylePriority.UseTextAlignment = False
        Me.XrLabel70.Text = "Prozent"
        Me.XrLabel70.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel71
        '
        Me.XrLabel71.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel71.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 33.0!)
        Me.XrLabel71.Name = "XrLabel71"
        Me.XrLabel71.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel71.SizeF = New System.Drawing.SizeF(117.0!, 17.0!)
        Me.XrLabel71.StylePriority.UseFont = False
        Me.XrLabel71.StylePriority.UseTextAlignment = False
        Me.XrLabel71.Text = "Gesamt"
        Me.XrLabel71.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel72
        '
        Me.XrLabel72.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel72.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 33.0!)
        Me.XrLabel72.Name = "XrLabel72"
        Me.XrLabel72.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel72.SizeF = New System.Drawing.SizeF(92.0!, 17.0!)
        Me.XrLabel72.StylePriority.UseFont = False
        Me.XrLabel72.StylePriority.UseTextAlignment = False
        Me.XrLabel72.Text = "Anzahl"
        Me.XrLabel72.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel73
        '
        Me.XrLabel73.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel73.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 50.0!)
        Me.XrLabel73.Name = "XrLabel73"
        Me.XrLabel73.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel73.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel73.StylePriority.UseFont = False
        Me.XrLabel73.StylePriority.UseTextAlignment = False
        Me.XrLabel73.Text = "Dienstleistung"
        Me.XrLabel73.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel74
        '
        Me.XrLabel74.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel74.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 75.0!)
        Me.XrLabel74.Name = "XrLabel74"
        Me.XrLabel74.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel74.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel74.StylePriority.UseFont = False
        Me.XrLabel74.StylePriority.UseTextAlignment = False
        Me.XrLabel74.Text = "Take Home"
        Me.XrLabel74.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel75
        '
        Me.XrLabel75.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel75.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 100.0!)
        Me.XrLabel75.Name = "XrLabel75"
        Me.XrLabel75.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel75.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel75.StylePriority.UseFont = False
        Me.XrLabel75.StylePriority.UseTextAlignment = False
        Me.XrLabel75.Text = "Kunden"
        Me.XrLabel75.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTotalAmount
        '
        Me.TotalTotalAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTotalAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_kunden_total")})
        Me.TotalTotalAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTotalAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 100.0!)
        Me.TotalTotalAmount.Name = "TotalTotalAmount"
        Me.TotalTotalAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTotalAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.TotalTotalAmount.StylePriority.UseBorders = False
        Me.TotalTotalAmount.StylePriority.UseFont = False
        Me.TotalTotalAmount.StylePriority.UseTextAlignment = False
        Me.TotalTotalAmount.Text = "TotalTotalAmount"
        Me.TotalTotalAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTakeHomeAmount
        '
        Me.TotalTakeHomeAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTakeHomeAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_prod_total")})
        Me.TotalTakeHomeAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTakeHomeAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 75.0!)
        Me.TotalTakeHomeAmount.Name = "TotalTakeHomeAmount"
        Me.TotalTakeHomeAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTakeHomeAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.TotalTakeHomeAmount.StylePriority.UseBorders = False
        Me.TotalTakeHomeAmount.StylePriority.UseFont = False
        Me.TotalTakeHomeAmount.StylePriority.UseTextAlignment = False
        Me.TotalTakeHomeAmount.Text = "TotalTakeHomeAmount"
        Me.TotalTakeHomeAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalServAmount
        '
        Me.TotalServAmount.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.TotalServAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_serv_total")})
        Me.TotalServAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalServAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 50.0!)
        Me.TotalServAmount.Name = "TotalServAmount"
        Me.TotalServAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalServAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.TotalServAmount.StylePriority.UseBorders = False
        Me.TotalServAmount.StylePriority.UseFont = False
        Me.TotalServAmount.StylePriority.UseTextAlignment = False
        Me.TotalServAmount.Text = "TotalServAmount"
        Me.TotalServAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalServAbs
        '
        Me.TotalServAbs.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalServAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_serv_total", "{0:c2}")})
        Me.TotalServAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalServAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 50.0!)
        Me.TotalServAbs.Name = "TotalServAbs"
        Me.TotalServAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalServAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.TotalServAbs.StylePriority.UseBorders = False
        Me.TotalServAbs.StylePriority.UseFont = False
        Me.TotalServAbs.StylePriority.UseTextAlignment = False
        Me.TotalServAbs.Text = "TotalServAbs"
        Me.TotalServAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TotalTakeHomeAbs
        '
        Me.TotalTakeHomeAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalTakeHomeAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_prod_total", "{0:c2}")})
        Me.TotalTakeHomeAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TotalTakeHomeAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 75.0!)
        Me.TotalTakeHomeAbs.Name = "TotalTakeHomeAbs"
        Me.TotalTakeHomeAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.TotalTakeHomeAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.TotalTakeHomeAbs.StylePriority.UseBorders = False
        Me.TotalTakeHomeAbs.StylePriority.UseFont = False
        Me.TotalTakeHomeAbs.StylePriority.UseTextAlignment = False
        Me.TotalTakeHomeAbs.Text = "TotalTakeHomeAbs"
        Me.TotalTakeHomeAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel81
        '
        Me.XrLabel81.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel81.LocationFloat = New DevExpress.Utils.PointFloat(459.0!, 33.0!)
        Me.XrLabel81.Name = "XrLabel81"
        Me.XrLabel81.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel81.SizeF = New System.Drawing.SizeF(68.0!, 17.0!)
        Me.XrLabel81.StylePriority.UseFont = False
        Me.XrLabel81.StylePriority.UseTextAlignment = False
        Me.XrLabel81.Text = "Wert/Kd."
        Me.XrLabel81.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine4
        '
        Me.XrLine4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.0!)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.SizeF = New System.Drawing.SizeF(608.0!, 8.0!)
        '
        'XrLabel82
        '
        Me.XrLabel82.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel82.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel82.Name = "XrLabel82"
        Me.XrLabel82.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel82.SizeF = New System.Drawing.SizeF(100.0!, 17.0!)
        Me.XrLabel82.StylePriority.UseFont = False
        Me.XrLabel82.Text = "GESAMT"
        '
        'XrPanel3
        '
        Me.XrPanel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel37, Me.ChanceTotalValPerCust, Me.ChanceTakeHomeValPerCust, Me.ChanceServValPerCust, Me.ChanceServAmtPerCust, Me.ChanceTakeHomeAmtPerCust, Me.ChanceTakeHomeRel, Me.ChanceServRel, Me.ChanceTotalAbs, Me.XrLabel46, Me.XrLabel47, Me.XrLabel48, Me.XrLabel49, Me.XrLabel50, Me.XrLabel51, Me.XrLabel52, Me.ChanceTotalAmount, Me.ChanceTakeHomeAmount, Me.ChanceServAmount, Me.ChanceServAbs, Me.ChanceTakeHomeAbs, Me.XrLabel58, Me.XrLine3, Me.XrLabel59})
        Me.XrPanel3.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 292.0!)
        Me.XrPanel3.Name = "XrPanel3"
        Me.XrPanel3.SizeF = New System.Drawing.SizeF(608.0!, 133.0!)
        '
        'XrLabel37
        '
        Me.XrLabel37.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel37.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 0.0!)
        Me.XrLabel37.Name = "XrLabel37"
        Me.XrLabel37.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel37.SizeF = New System.Drawing.SizeF(158.0!, 17.0!)
        Me.XrLabel37.StylePriority.UseFont = False
        Me.XrLabel37.StylePriority.UseTextAlignment = False
        Me.XrLabel37.Text = "Werte jeweils ohne Rabatte"
        Me.XrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTotalValPerCust
        '
        Me.ChanceTotalValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTotalValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTotalValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 100.0!)
        Me.ChanceTotalValPerCust.Name = "ChanceTotalValPerCust"
        Me.ChanceTotalValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTotalValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.ChanceTotalValPerCust.StylePriority.UseBorders = False
        Me.ChanceTotalValPerCust.StylePriority.UseFont = False
        Me.ChanceTotalValPerCust.StylePriority.UseTextAlignment = False
        Me.ChanceTotalValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTakeHomeValPerCust
        '
        Me.ChanceTakeHomeValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTakeHomeValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTakeHomeValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 75.0!)
        Me.ChanceTakeHomeValPerCust.Name = "ChanceTakeHomeValPerCust"
        Me.ChanceTakeHomeValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTakeHomeValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.ChanceTakeHomeValPerCust.StylePriority.UseBorders = False
        Me.ChanceTakeHomeValPerCust.StylePriority.UseFont = False
        Me.ChanceTakeHomeValPerCust.StylePriority.UseTextAlignment = False
        Me.ChanceTakeHomeValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceServValPerCust
        '
        Me.ChanceServValPerCust.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ChanceServValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceServValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 50.0!)
        Me.ChanceServValPerCust.Name = "ChanceServValPerCust"
        Me.ChanceServValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceServValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.ChanceServValPerCust.StylePriority.UseBorders = False
        Me.ChanceServValPerCust.StylePriority.UseFont = False
        Me.ChanceServValPerCust.StylePriority.UseTextAlignment = False
        Me.ChanceServValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceServAmtPerCust
        '
        Me.ChanceServAmtPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceServAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceServAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 50.0!)
        Me.ChanceServAmtPerCust.Name = "ChanceServAmtPerCust"
        Me.ChanceServAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceServAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.ChanceServAmtPerCust.StylePriority.UseBorders = False
        Me.ChanceServAmtPerCust.StylePriority.UseFont = False
        Me.ChanceServAmtPerCust.StylePriority.UseTextAlignment = False
        Me.ChanceServAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTakeHomeAmtPerCust
        '
        Me.ChanceTakeHomeAmtPerCust.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTakeHomeAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTakeHomeAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 75.0!)
        Me.ChanceTakeHomeAmtPerCust.Name = "ChanceTakeHomeAmtPerCust"
        Me.ChanceTakeHomeAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTakeHomeAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.ChanceTakeHomeAmtPerCust.StylePriority.UseBorders = False
        Me.ChanceTakeHomeAmtPerCust.StylePriority.UseFont = False
        Me.ChanceTakeHomeAmtPerCust.StylePriority.UseTextAlignment = False
        Me.ChanceTakeHomeAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTakeHomeRel
        '
        Me.ChanceTakeHomeRel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.ChanceTakeHomeRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTakeHomeRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 75.0!)
        Me.ChanceTakeHomeRel.Name = "ChanceTakeHomeRel"
        Me.ChanceTakeHomeRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTakeHomeRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.ChanceTakeHomeRel.StylePriority.UseBorders = False
        Me.ChanceTakeHomeRel.StylePriority.UseFont = False
        Me.ChanceTakeHomeRel.StylePriority.UseTextAlignment = False
        Me.ChanceTakeHomeRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceServRel
        '
        Me.ChanceServRel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceServRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceServRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 50.0!)
        Me.ChanceServRel.Name = "ChanceServRel"
        Me.ChanceServRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceServRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.ChanceServRel.StylePriority.UseBorders = False
        Me.ChanceServRel.StylePriority.UseFont = False
        Me.ChanceServRel.StylePriority.UseTextAlignment = False
        Me.ChanceServRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTotalAbs
        '
        Me.ChanceTotalAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTotalAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTotalAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 100.0!)
        Me.ChanceTotalAbs.Name = "ChanceTotalAbs"
        Me.ChanceTotalAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTotalAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.ChanceTotalAbs.StylePriority.UseBorders = False
        Me.ChanceTotalAbs.StylePriority.UseFont = False
        Me.ChanceTotalAbs.StylePriority.UseTextAlignment = False
        Me.ChanceTotalAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel46
        '
        Me.XrLabel46.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel46.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 33.0!)
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel46.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel46.StylePriority.UseFont = False
        Me.XrLabel46.StylePriority.UseTextAlignment = False
        Me.XrLabel46.Text = "Anz./Kd."
        Me.XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel47
        '
        Me.XrLabel47.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel47.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 33.0!)
        Me.XrLabel47.Name = "XrLabel47"
        Me.XrLabel47.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel47.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel47.StylePriority.UseFont = False
        Me.XrLabel47.StylePriority.UseTextAlignment = False
        Me.XrLabel47.Text = "Prozent"
        Me.XrLabel47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel48
        '
        Me.XrLabel48.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel48.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 33.0!)
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel48.SizeF = New System.Drawing.SizeF(117.0!, 17.0!)
        Me.XrLabel48.StylePriority.UseFont = False
        Me.XrLabel48.StylePriority.UseTextAlignment = False
        Me.XrLabel48.Text = "Gesamt"
        Me.XrLabel48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel49
        '
        Me.XrLabel49.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel49.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 33.0!)
        Me.XrLabel49.Name = "XrLabel49"
        Me.XrLabel49.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel49.SizeF = New System.Drawing.SizeF(92.0!, 17.0!)
        Me.XrLabel49.StylePriority.UseFont = False
        Me.XrLabel49.StylePriority.UseTextAlignment = False
        Me.XrLabel49.Text = "Anzahl"
        Me.XrLabel49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel50
        '
        Me.XrLabel50.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel50.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 50.0!)
        Me.XrLabel50.Name = "XrLabel50"
        Me.XrLabel50.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel50.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel50.StylePriority.UseFont = False
        Me.XrLabel50.StylePriority.UseTextAlignment = False
        Me.XrLabel50.Text = "Dienstleistung"
        Me.XrLabel50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel51
        '
        Me.XrLabel51.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel51.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 75.0!)
        Me.XrLabel51.Name = "XrLabel51"
        Me.XrLabel51.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel51.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel51.StylePriority.UseFont = False
        Me.XrLabel51.StylePriority.UseTextAlignment = False
        Me.XrLabel51.Text = "Take Home"
        Me.XrLabel51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel52
        '
        Me.XrLabel52.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel52.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 100.0!)
        Me.XrLabel52.Name = "XrLabel52"
        Me.XrLabel52.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel52.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel52.StylePriority.UseFont = False
        Me.XrLabel52.StylePriority.UseTextAlignment = False
        Me.XrLabel52.Text = "Kunden"
        Me.XrLabel52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTotalAmount
        '
        Me.ChanceTotalAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTotalAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_laufkunden")})
        Me.ChanceTotalAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTotalAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 100.0!)
        Me.ChanceTotalAmount.Name = "ChanceTotalAmount"
        Me.ChanceTotalAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTotalAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.ChanceTotalAmount.StylePriority.UseBorders = False
        Me.ChanceTotalAmount.StylePriority.UseFont = False
        Me.ChanceTotalAmount.StylePriority.UseTextAlignment = False
        Me.ChanceTotalAmount.Text = "ChanceTotalAmount"
        Me.ChanceTotalAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTakeHomeAmount
        '
        Me.ChanceTakeHomeAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTakeHomeAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_prod_laufkd")})
        Me.ChanceTakeHomeAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTakeHomeAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 75.0!)
        Me.ChanceTakeHomeAmount.Name = "ChanceTakeHomeAmount"
        Me.ChanceTakeHomeAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTakeHomeAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.ChanceTakeHomeAmount.StylePriority.UseBorders = False
        Me.ChanceTakeHomeAmount.StylePriority.UseFont = False
        Me.ChanceTakeHomeAmount.StylePriority.UseTextAlignment = False
        Me.ChanceTakeHomeAmount.Text = "ChanceTakeHomeAmount"
        Me.ChanceTakeHomeAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceServAmount
        '
        Me.ChanceServAmount.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ChanceServAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_serv_laufkd")})
        Me.ChanceServAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChanceServAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 50.0!)
        Me.ChanceServAmount.Name = "ChanceServAmount"
        Me.ChanceServAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceServAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.ChanceServAmount.StylePriority.UseBorders = False
        Me.ChanceServAmount.StylePriority.UseFont = False
        Me.ChanceServAmount.StylePriority.UseTextAlignment = False
        Me.ChanceServAmount.Text = "ChanceServAmount"
        Me.ChanceServAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceServAbs
        '
        Me.ChanceServAbs.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceServAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_serv_laufkd", "{0:c2}")})
        Me.ChanceServAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceServAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 50.0!)
        Me.ChanceServAbs.Name = "ChanceServAbs"
        Me.ChanceServAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceServAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.ChanceServAbs.StylePriority.UseBorders = False
        Me.ChanceServAbs.StylePriority.UseFont = False
        Me.ChanceServAbs.StylePriority.UseTextAlignment = False
        Me.ChanceServAbs.Text = "ChanceServAbs"
        Me.ChanceServAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ChanceTakeHomeAbs
        '
        Me.ChanceTakeHomeAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ChanceTakeHomeAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_prod_laufkd", "{0:c2}")})
        Me.ChanceTakeHomeAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ChanceTakeHomeAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 75.0!)
        Me.ChanceTakeHomeAbs.Name = "ChanceTakeHomeAbs"
        Me.ChanceTakeHomeAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ChanceTakeHomeAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.ChanceTakeHomeAbs.StylePriority.UseBorders = False
        Me.ChanceTakeHomeAbs.StylePriority.UseFont = False
        Me.ChanceTakeHomeAbs.StylePriority.UseTextAlignment = False
        Me.ChanceTakeHomeAbs.Text = "ChanceTakeHomeAbs"
        Me.ChanceTakeHomeAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel58
        '
        Me.XrLabel58.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel58.LocationFloat = New DevExpress.Utils.PointFloat(459.0!, 33.0!)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel58.SizeF = New System.Drawing.SizeF(68.0!, 17.0!)
        Me.XrLabel58.StylePriority.UseFont = False
        Me.XrLabel58.StylePriority.UseTextAlignment = False
        Me.XrLabel58.Text = "Wert/Kd."
        Me.XrLabel58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.0!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(608.0!, 8.0!)
        '
        'XrLabel59
        '
        Me.XrLabel59.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel59.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel59.SizeF = New System.Drawing.SizeF(100.0!, 17.0!)
        Me.XrLabel59.StylePriority.UseFont = False
        Me.XrLabel59.Text = "Laufkunden"
        '
        'XrPanel2
        '
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel11, Me.NewTotalValPerCust, Me.NewTakeHomeValPerCust, Me.NewServValPerCust, Me.NewServAmtPerCust, Me.NewTakeHomeAmtPerCust, Me.NewTakeHomeRel, Me.NewServRel, Me.NewTotalAbs, Me.XrLabel23, Me.XrLabel24, Me.XrLabel25, Me.XrLabel26, Me.XrLabel27, Me.XrLabel28, Me.XrLabel29, Me.NewTotalAmount, Me.NewTakeHomeAmount, Me.NewServAmount, Me.NewServAbs, Me.NewTakeHomeAbs, Me.XrLabel35, Me.XrLine2, Me.XrLabel36})
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 150.0!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(608.0!, 133.0!)
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 0.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(158.0!, 17.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Werte jeweils ohne Rabatte"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTotalValPerCust
        '
        Me.NewTotalValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTotalValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTotalValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 100.0!)
        Me.NewTotalValPerCust.Name = "NewTotalValPerCust"
        Me.NewTotalValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTotalValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.NewTotalValPerCust.StylePriority.UseBorders = False
        Me.NewTotalValPerCust.StylePriority.UseFont = False
        Me.NewTotalValPerCust.StylePriority.UseTextAlignment = False
        Me.NewTotalValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTakeHomeValPerCust
        '
        Me.NewTakeHomeValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTakeHomeValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTakeHomeValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 75.0!)
    End Sub

End Class
