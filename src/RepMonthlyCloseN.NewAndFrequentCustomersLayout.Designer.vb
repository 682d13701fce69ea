Partial Class RepMonthlyCloseN

    Inherits DevExpress.XtraReports.UI.XtraReport

    'Hinweis: Die folgende Prozedur ist für den Designer von Berichten erforderlich.
    'Das Bearbeiten ist mit dem Berichts-Designer nicht möglich.  
    'Das Bearbeiten ist möglicherweise nicht mit dem Code-Editor möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'NewTakeHomeValPerCust
        '
        Me.NewTakeHomeValPerCust.Name = "NewTakeHomeValPerCust"
        Me.NewTakeHomeValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTakeHomeValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.NewTakeHomeValPerCust.StylePriority.UseBorders = False
        Me.NewTakeHomeValPerCust.StylePriority.UseFont = False
        Me.NewTakeHomeValPerCust.StylePriority.UseTextAlignment = False
        Me.NewTakeHomeValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewServValPerCust
        '
        Me.NewServValPerCust.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewServValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewServValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 50.0!)
        Me.NewServValPerCust.Name = "NewServValPerCust"
        Me.NewServValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewServValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.NewServValPerCust.StylePriority.UseBorders = False
        Me.NewServValPerCust.StylePriority.UseFont = False
        Me.NewServValPerCust.StylePriority.UseTextAlignment = False
        Me.NewServValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewServAmtPerCust
        '
        Me.NewServAmtPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewServAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewServAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 50.0!)
        Me.NewServAmtPerCust.Name = "NewServAmtPerCust"
        Me.NewServAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewServAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.NewServAmtPerCust.StylePriority.UseBorders = False
        Me.NewServAmtPerCust.StylePriority.UseFont = False
        Me.NewServAmtPerCust.StylePriority.UseTextAlignment = False
        Me.NewServAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTakeHomeAmtPerCust
        '
        Me.NewTakeHomeAmtPerCust.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTakeHomeAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTakeHomeAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 75.0!)
        Me.NewTakeHomeAmtPerCust.Name = "NewTakeHomeAmtPerCust"
        Me.NewTakeHomeAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTakeHomeAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.NewTakeHomeAmtPerCust.StylePriority.UseBorders = False
        Me.NewTakeHomeAmtPerCust.StylePriority.UseFont = False
        Me.NewTakeHomeAmtPerCust.StylePriority.UseTextAlignment = False
        Me.NewTakeHomeAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTakeHomeRel
        '
        Me.NewTakeHomeRel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.NewTakeHomeRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTakeHomeRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 75.0!)
        Me.NewTakeHomeRel.Name = "NewTakeHomeRel"
        Me.NewTakeHomeRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTakeHomeRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.NewTakeHomeRel.StylePriority.UseBorders = False
        Me.NewTakeHomeRel.StylePriority.UseFont = False
        Me.NewTakeHomeRel.StylePriority.UseTextAlignment = False
        Me.NewTakeHomeRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewServRel
        '
        Me.NewServRel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewServRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewServRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 50.0!)
        Me.NewServRel.Name = "NewServRel"
        Me.NewServRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewServRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.NewServRel.StylePriority.UseBorders = False
        Me.NewServRel.StylePriority.UseFont = False
        Me.NewServRel.StylePriority.UseTextAlignment = False
        Me.NewServRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTotalAbs
        '
        Me.NewTotalAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTotalAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTotalAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 100.0!)
        Me.NewTotalAbs.Name = "NewTotalAbs"
        Me.NewTotalAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTotalAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.NewTotalAbs.StylePriority.UseBorders = False
        Me.NewTotalAbs.StylePriority.UseFont = False
        Me.NewTotalAbs.StylePriority.UseTextAlignment = False
        Me.NewTotalAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 33.0!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Anz./Kd."
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel24
        '
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 33.0!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.StylePriority.UseTextAlignment = False
        Me.XrLabel24.Text = "Prozent"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel25
        '
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 33.0!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(117.0!, 17.0!)
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.StylePriority.UseTextAlignment = False
        Me.XrLabel25.Text = "Gesamt"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel26
        '
        Me.XrLabel26.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(115.0!, 33.0!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(92.0!, 17.0!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.StylePriority.UseTextAlignment = False
        Me.XrLabel26.Text = "Anzahl"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel27
        '
        Me.XrLabel27.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 50.0!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        Me.XrLabel27.Text = "Dienstleistung"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel28
        '
        Me.XrLabel28.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 75.0!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.Text = "Take Home"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel29
        '
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 100.0!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel29.StylePriority.UseFont = False
        Me.XrLabel29.StylePriority.UseTextAlignment = False
        Me.XrLabel29.Text = "Kunden"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTotalAmount
        '
        Me.NewTotalAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTotalAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_neukunden")})
        Me.NewTotalAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTotalAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 100.0!)
        Me.NewTotalAmount.Name = "NewTotalAmount"
        Me.NewTotalAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTotalAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.NewTotalAmount.StylePriority.UseBorders = False
        Me.NewTotalAmount.StylePriority.UseFont = False
        Me.NewTotalAmount.StylePriority.UseTextAlignment = False
        Me.NewTotalAmount.Text = "NewTotalAmount"
        Me.NewTotalAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTakeHomeAmount
        '
        Me.NewTakeHomeAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTakeHomeAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_prod_neukd")})
        Me.NewTakeHomeAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTakeHomeAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 75.0!)
        Me.NewTakeHomeAmount.Name = "NewTakeHomeAmount"
        Me.NewTakeHomeAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTakeHomeAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.NewTakeHomeAmount.StylePriority.UseBorders = False
        Me.NewTakeHomeAmount.StylePriority.UseFont = False
        Me.NewTakeHomeAmount.StylePriority.UseTextAlignment = False
        Me.NewTakeHomeAmount.Text = "NewTakeHomeAmount"
        Me.NewTakeHomeAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewServAmount
        '
        Me.NewServAmount.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewServAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_serv_neukd")})
        Me.NewServAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewServAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 50.0!)
        Me.NewServAmount.Name = "NewServAmount"
        Me.NewServAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewServAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.NewServAmount.StylePriority.UseBorders = False
        Me.NewServAmount.StylePriority.UseFont = False
        Me.NewServAmount.StylePriority.UseTextAlignment = False
        Me.NewServAmount.Text = "NewServAmount"
        Me.NewServAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewServAbs
        '
        Me.NewServAbs.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewServAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_serv_neukd", "{0:c2}")})
        Me.NewServAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewServAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 50.0!)
        Me.NewServAbs.Name = "NewServAbs"
        Me.NewServAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewServAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.NewServAbs.StylePriority.UseBorders = False
        Me.NewServAbs.StylePriority.UseFont = False
        Me.NewServAbs.StylePriority.UseTextAlignment = False
        Me.NewServAbs.Text = "NewServAbs"
        Me.NewServAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'NewTakeHomeAbs
        '
        Me.NewTakeHomeAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NewTakeHomeAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_prod_neukd", "{0:c2}")})
        Me.NewTakeHomeAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.NewTakeHomeAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 75.0!)
        Me.NewTakeHomeAbs.Name = "NewTakeHomeAbs"
        Me.NewTakeHomeAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NewTakeHomeAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.NewTakeHomeAbs.StylePriority.UseBorders = False
        Me.NewTakeHomeAbs.StylePriority.UseFont = False
        Me.NewTakeHomeAbs.StylePriority.UseTextAlignment = False
        Me.NewTakeHomeAbs.Text = "NewTakeHomeAbs"
        Me.NewTakeHomeAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel35
        '
        Me.XrLabel35.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel35.LocationFloat = New DevExpress.Utils.PointFloat(459.0!, 33.0!)
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel35.SizeF = New System.Drawing.SizeF(68.0!, 17.0!)
        Me.XrLabel35.StylePriority.UseFont = False
        Me.XrLabel35.StylePriority.UseTextAlignment = False
        Me.XrLabel35.Text = "Wert/Kd."
        Me.XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine2
        '
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(608.0!, 8.0!)
        '
        'XrLabel36
        '
        Me.XrLabel36.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel36.SizeF = New System.Drawing.SizeF(100.0!, 17.0!)
        Me.XrLabel36.StylePriority.UseFont = False
        Me.XrLabel36.Text = "Neukunden"
        '
        'XrPanel1
        '
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.FreqTotalValPerCust, Me.FreqTakeHomeValPerCust, Me.FreqServValPerCust, Me.FreqServAmtPerCust, Me.FreqTakeHomeAmtPerCust, Me.FreqTakeHomeRel, Me.FreqServRel, Me.FreqTotalAbs, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLabel9, Me.XrLabel10, Me.FreqTotalAmount, Me.FreqTakeHomeAmount, Me.FreqServAmount, Me.FreqServAbs, Me.FreqTakeHomeAbs, Me.XrLabel8, Me.XrLine1, Me.XrLabel1})
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 8.0!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(608.0!, 133.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(449.0!, 0.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(158.0!, 17.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Werte jeweils ohne Rabatte"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTotalValPerCust
        '
        Me.FreqTotalValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTotalValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTotalValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 100.0!)
        Me.FreqTotalValPerCust.Name = "FreqTotalValPerCust"
        Me.FreqTotalValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTotalValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.FreqTotalValPerCust.StylePriority.UseBorders = False
        Me.FreqTotalValPerCust.StylePriority.UseFont = False
        Me.FreqTotalValPerCust.StylePriority.UseTextAlignment = False
        Me.FreqTotalValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTakeHomeValPerCust
        '
        Me.FreqTakeHomeValPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTakeHomeValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTakeHomeValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 75.0!)
        Me.FreqTakeHomeValPerCust.Name = "FreqTakeHomeValPerCust"
        Me.FreqTakeHomeValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTakeHomeValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.FreqTakeHomeValPerCust.StylePriority.UseBorders = False
        Me.FreqTakeHomeValPerCust.StylePriority.UseFont = False
        Me.FreqTakeHomeValPerCust.StylePriority.UseTextAlignment = False
        Me.FreqTakeHomeValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqServValPerCust
        '
        Me.FreqServValPerCust.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqServValPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqServValPerCust.LocationFloat = New DevExpress.Utils.PointFloat(458.0!, 50.0!)
        Me.FreqServValPerCust.Name = "FreqServValPerCust"
        Me.FreqServValPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqServValPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.FreqServValPerCust.StylePriority.UseBorders = False
        Me.FreqServValPerCust.StylePriority.UseFont = False
        Me.FreqServValPerCust.StylePriority.UseTextAlignment = False
        Me.FreqServValPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqServAmtPerCust
        '
        Me.FreqServAmtPerCust.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqServAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqServAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 50.0!)
        Me.FreqServAmtPerCust.Name = "FreqServAmtPerCust"
        Me.FreqServAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqServAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.FreqServAmtPerCust.StylePriority.UseBorders = False
        Me.FreqServAmtPerCust.StylePriority.UseFont = False
        Me.FreqServAmtPerCust.StylePriority.UseTextAlignment = False
        Me.FreqServAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTakeHomeAmtPerCust
        '
        Me.FreqTakeHomeAmtPerCust.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTakeHomeAmtPerCust.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTakeHomeAmtPerCust.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 75.0!)
        Me.FreqTakeHomeAmtPerCust.Name = "FreqTakeHomeAmtPerCust"
        Me.FreqTakeHomeAmtPerCust.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTakeHomeAmtPerCust.SizeF = New System.Drawing.SizeF(66.0!, 25.0!)
        Me.FreqTakeHomeAmtPerCust.StylePriority.UseBorders = False
        Me.FreqTakeHomeAmtPerCust.StylePriority.UseFont = False
        Me.FreqTakeHomeAmtPerCust.StylePriority.UseTextAlignment = False
        Me.FreqTakeHomeAmtPerCust.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTakeHomeRel
        '
        Me.FreqTakeHomeRel.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FreqTakeHomeRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTakeHomeRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 75.0!)
        Me.FreqTakeHomeRel.Name = "FreqTakeHomeRel"
        Me.FreqTakeHomeRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTakeHomeRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.FreqTakeHomeRel.StylePriority.UseBorders = False
        Me.FreqTakeHomeRel.StylePriority.UseFont = False
        Me.FreqTakeHomeRel.StylePriority.UseTextAlignment = False
        Me.FreqTakeHomeRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqServRel
        '
        Me.FreqServRel.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqServRel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqServRel.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 50.0!)
        Me.FreqServRel.Name = "FreqServRel"
        Me.FreqServRel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqServRel.SizeF = New System.Drawing.SizeF(67.0!, 25.0!)
        Me.FreqServRel.StylePriority.UseBorders = False
        Me.FreqServRel.StylePriority.UseFont = False
        Me.FreqServRel.StylePriority.UseTextAlignment = False
        Me.FreqServRel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTotalAbs
        '
        Me.FreqTotalAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTotalAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTotalAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 100.0!)
        Me.FreqTotalAbs.Name = "FreqTotalAbs"
        Me.FreqTotalAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTotalAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.FreqTotalAbs.StylePriority.UseBorders = False
        Me.FreqTotalAbs.StylePriority.UseFont = False
        Me.FreqTotalAbs.StylePriority.UseTextAlignment = False
        Me.FreqTotalAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(392.0!, 33.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Anz./Kd."
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(325.0!, 33.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(67.0!, 17.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Prozent"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 33.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(117.0!, 17.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Gesamt"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(115.0!, 33.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(92.0!, 17.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Anzahl"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 50.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Dienstleistung"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 75.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Take Home"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 100.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(100.0!, 25.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Kunden"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTotalAmount
        '
        Me.FreqTotalAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTotalAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_stammkunden")})
        Me.FreqTotalAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTotalAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 100.0!)
        Me.FreqTotalAmount.Name = "FreqTotalAmount"
        Me.FreqTotalAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTotalAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.FreqTotalAmount.StylePriority.UseBorders = False
        Me.FreqTotalAmount.StylePriority.UseFont = False
        Me.FreqTotalAmount.StylePriority.UseTextAlignment = False
        Me.FreqTotalAmount.Text = "FreqTotalAmount"
        Me.FreqTotalAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTakeHomeAmount
        '
        Me.FreqTakeHomeAmount.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTakeHomeAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_prod_stammkd")})
        Me.FreqTakeHomeAmount.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTakeHomeAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 75.0!)
        Me.FreqTakeHomeAmount.Name = "FreqTakeHomeAmount"
        Me.FreqTakeHomeAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTakeHomeAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.FreqTakeHomeAmount.StylePriority.UseBorders = False
        Me.FreqTakeHomeAmount.StylePriority.UseFont = False
        Me.FreqTakeHomeAmount.StylePriority.UseTextAlignment = False
        Me.FreqTakeHomeAmount.Text = "FreqTakeHomeAmount"
        Me.FreqTakeHomeAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqServAmount
        '
        Me.FreqServAmount.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqServAmount.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.anzahl_serv_stammkd")})
        Me.FreqServAmount.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreqServAmount.LocationFloat = New DevExpress.Utils.PointFloat(116.0!, 50.0!)
        Me.FreqServAmount.Name = "FreqServAmount"
        Me.FreqServAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqServAmount.SizeF = New System.Drawing.SizeF(92.0!, 25.0!)
        Me.FreqServAmount.StylePriority.UseBorders = False
        Me.FreqServAmount.StylePriority.UseFont = False
        Me.FreqServAmount.StylePriority.UseTextAlignment = False
        Me.FreqServAmount.Text = "FreqServAmount"
        Me.FreqServAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqServAbs
        '
        Me.FreqServAbs.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqServAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_serv_stammkd", "{0:c2}")})
        Me.FreqServAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqServAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 50.0!)
        Me.FreqServAbs.Name = "FreqServAbs"
        Me.FreqServAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqServAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.FreqServAbs.StylePriority.UseBorders = False
        Me.FreqServAbs.StylePriority.UseFont = False
        Me.FreqServAbs.StylePriority.UseTextAlignment = False
        Me.FreqServAbs.Text = "FreqServAbs"
        Me.FreqServAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'FreqTakeHomeAbs
        '
        Me.FreqTakeHomeAbs.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FreqTakeHomeAbs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.umsatz_prod_stammkd", "{0:c2}")})
        Me.FreqTakeHomeAbs.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.FreqTakeHomeAbs.LocationFloat = New DevExpress.Utils.PointFloat(208.0!, 75.0!)
        Me.FreqTakeHomeAbs.Name = "FreqTakeHomeAbs"
        Me.FreqTakeHomeAbs.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.FreqTakeHomeAbs.SizeF = New System.Drawing.SizeF(117.0!, 25.0!)
        Me.FreqTakeHomeAbs.StylePriority.UseBorders = False
        Me.FreqTakeHomeAbs.StylePriority.UseFont = False
        Me.FreqTakeHomeAbs.StylePriority.UseTextAlignment = False
        Me.FreqTakeHomeAbs.Text = "FreqTakeHomeAbs"
        Me.FreqTakeHomeAbs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(459.0!, 33.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(68.0!, 17.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Wert/Kd."
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(608.0!, 8.0!)
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(100.0!, 17.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Stammkunden"
        '
        'XrTable2
        '
        Me.XrTable2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.XrTable2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 914.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(683.0!, 28.0!)
        Me.XrTable2.StylePriority.UseFont = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell10, Me.XrTableCell7, Me.XrTableCell2, Me.XrTableCell1, Me.XrTableCell11, Me.XrTableCell8, Me.XrTableCell12, Me.XrTableCell9})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell10.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell10.CanGrow = False
        Me.XrTableCell10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StylePriority.UseBackColor = False
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.StylePriority.UseFont = False
        Me.XrTableCell10.StylePriority.UseTextAlignment = False
        Me.XrTableCell10.Text = "Vorname"
        Me.XrTableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell10.Weight = 0.4246153728778545R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell7.CanGrow = False
        Me.XrTableCell7.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.StylePriority.UseBackColor = False
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "Nachname"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell7.Weight = 0.4246153728778546R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBackColor = False
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.Text = "Umsatz Service"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell2.Weight = 0.38307691133939303R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.BackColor = System.Drawing.Color.Gainsboro
    End Sub

End Class
