Partial Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.XrTableCell1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell1.CanGrow = False
        Me.XrTableCell1.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseBackColor = False
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.StylePriority.UseFont = False
        Me.XrTableCell1.StylePriority.UseTextAlignment = False
        Me.XrTableCell1.Text = "Ums. Take-Home"
        Me.XrTableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell1.Weight = 0.3853846036470852R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell11.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell11.CanGrow = False
        Me.XrTableCell11.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBackColor = False
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.StylePriority.UseFont = False
        Me.XrTableCell11.StylePriority.UseTextAlignment = False
        Me.XrTableCell11.Text = "Ums. inkl. Rabatte"
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell11.Weight = 0.3853846623347357R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell8.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell8.CanGrow = False
        Me.XrTableCell8.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseBackColor = False
        Me.XrTableCell8.StylePriority.UseBorders = False
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "Brutto Basisgehalt"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell8.Weight = 0.383076911339393R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell12.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell12.CanGrow = False
        Me.XrTableCell12.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBackColor = False
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.StylePriority.UseFont = False
        Me.XrTableCell12.StylePriority.UseTextAlignment = False
        Me.XrTableCell12.Text = "Provision"
        Me.XrTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell12.Weight = 0.38769229595477767R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.BackColor = System.Drawing.Color.Gainsboro
        Me.XrTableCell9.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell9.CanGrow = False
        Me.XrTableCell9.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseBackColor = False
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.StylePriority.UseFont = False
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "Brutto Gesamt"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableCell9.Weight = 0.3784615619365986R
        '
        'XrTable3
        '
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 0.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(683.0!, 25.0!)
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell13, Me.XrTableCell14, Me.UmsatzServiceLabel, Me.UmsatzTakehomeLabel, Me.UmsatzLabel, Me.BruttoBasisLabel, Me.ProvisionLabel, Me.BruttoSumLabel})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "vorname", "")})
        Me.XrTableCell13.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.StylePriority.UseFont = False
        Me.XrTableCell13.StylePriority.UsePadding = False
        Me.XrTableCell13.StylePriority.UseTextAlignment = False
        Me.XrTableCell13.Text = "XrTableCell13"
        Me.XrTableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell13.Weight = 0.42461539635291473R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nachname", "")})
        Me.XrTableCell14.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.StylePriority.UseFont = False
        Me.XrTableCell14.StylePriority.UsePadding = False
        Me.XrTableCell14.StylePriority.UseTextAlignment = False
        Me.XrTableCell14.Text = "XrTableCell14"
        Me.XrTableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell14.Weight = 0.42461539635291473R
        '
        'UmsatzServiceLabel
        '
        Me.UmsatzServiceLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzServiceLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzServiceLabel.Name = "UmsatzServiceLabel"
        Me.UmsatzServiceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzServiceLabel.StylePriority.UseBorders = False
        Me.UmsatzServiceLabel.StylePriority.UseFont = False
        Me.UmsatzServiceLabel.StylePriority.UsePadding = False
        Me.UmsatzServiceLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzServiceLabel.Text = "UmsatzServiceLabel"
        Me.UmsatzServiceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzServiceLabel.Weight = 0.38307691133939303R
        '
        'UmsatzTakehomeLabel
        '
        Me.UmsatzTakehomeLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzTakehomeLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzTakehomeLabel.Name = "UmsatzTakehomeLabel"
        Me.UmsatzTakehomeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzTakehomeLabel.StylePriority.UseBorders = False
        Me.UmsatzTakehomeLabel.StylePriority.UseFont = False
        Me.UmsatzTakehomeLabel.StylePriority.UsePadding = False
        Me.UmsatzTakehomeLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzTakehomeLabel.Text = "UmsatzTakehomeLabel"
        Me.UmsatzTakehomeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzTakehomeLabel.Weight = 0.3853846036470854R
        '
        'UmsatzLabel
        '
        Me.UmsatzLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.UmsatzLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.UmsatzLabel.Name = "UmsatzLabel"
        Me.UmsatzLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.UmsatzLabel.StylePriority.UseBorders = False
        Me.UmsatzLabel.StylePriority.UseFont = False
        Me.UmsatzLabel.StylePriority.UsePadding = False
        Me.UmsatzLabel.StylePriority.UseTextAlignment = False
        Me.UmsatzLabel.Text = "XrTableCell6"
        Me.UmsatzLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.UmsatzLabel.Weight = 0.3853846271221454R
        '
        'BruttoBasisLabel
        '
        Me.BruttoBasisLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.BruttoBasisLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.BruttoBasisLabel.Name = "BruttoBasisLabel"
        Me.BruttoBasisLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.BruttoBasisLabel.StylePriority.UseBorders = False
        Me.BruttoBasisLabel.StylePriority.UseFont = False
        Me.BruttoBasisLabel.StylePriority.UsePadding = False
        Me.BruttoBasisLabel.StylePriority.UseTextAlignment = False
        Me.BruttoBasisLabel.Text = "XrTableCell5"
        Me.BruttoBasisLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.BruttoBasisLabel.Weight = 0.3830769113393931R
        '
        'ProvisionLabel
        '
        Me.ProvisionLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.ProvisionLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.ProvisionLabel.Name = "ProvisionLabel"
        Me.ProvisionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.ProvisionLabel.StylePriority.UseBorders = False
        Me.ProvisionLabel.StylePriority.UseFont = False
        Me.ProvisionLabel.StylePriority.UsePadding = False
        Me.ProvisionLabel.StylePriority.UseTextAlignment = False
        Me.ProvisionLabel.Text = "XrTableCell4"
        Me.ProvisionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.ProvisionLabel.Weight = 0.38769231942983773R
        '
        'BruttoSumLabel
        '
        Me.BruttoSumLabel.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.BruttoSumLabel.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.BruttoSumLabel.Name = "BruttoSumLabel"
        Me.BruttoSumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.BruttoSumLabel.StylePriority.UseBorders = False
        Me.BruttoSumLabel.StylePriority.UseFont = False
        Me.BruttoSumLabel.StylePriority.UsePadding = False
        Me.BruttoSumLabel.StylePriority.UseTextAlignment = False
        Me.BruttoSumLabel.Text = "XrTableCell3"
        Me.BruttoSumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.BruttoSumLabel.Weight = 0.3784615267240085R
        '
        'MitarbeiterBindingSource
        '
        Me.MitarbeiterBindingSource.DataMember = "mitarbeiter"
        Me.MitarbeiterBindingSource.DataSource = Me.Sms_pro_employeeDataSet
        '
        'Sms_pro_employeeDataSet
        '
        Me.Sms_pro_employeeDataSet.DataSetName = "sms_pro_employeeDataSet"
        Me.Sms_pro_employeeDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.cashAccountLabel, Me.companyLabel, Me.monthTextLabel, Me.yearNoLabel, Me.monthNoLabel})
        Me.PageHeader.HeightF = 99.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'cashAccountLabel
        '
        Me.cashAccountLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cashAccountLabel.LocationFloat = New DevExpress.Utils.PointFloat(333.0!, 42.0!)
        Me.cashAccountLabel.Multiline = True
        Me.cashAccountLabel.Name = "cashAccountLabel"
        Me.cashAccountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.cashAccountLabel.SizeF = New System.Drawing.SizeF(300.0!, 33.0!)
        Me.cashAccountLabel.StylePriority.UseFont = False
        Me.cashAccountLabel.StylePriority.UseTextAlignment = False
        Me.cashAccountLabel.Text = "cash account"
        '
        'companyLabel
        '
        Me.companyLabel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.companyLabel.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 42.0!)
        Me.companyLabel.Multiline = True
        Me.companyLabel.Name = "companyLabel"
        Me.companyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.companyLabel.SizeF = New System.Drawing.SizeF(275.0!, 50.0!)
        Me.companyLabel.StylePriority.UseFont = False
        Me.companyLabel.StylePriority.UseTextAlignment = False
        Me.companyLabel.Text = "companyLabel"
        '
        'monthTextLabel
        '
        Me.monthTextLabel.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.monthTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 8.0!)
        Me.monthTextLabel.Name = "monthTextLabel"
        Me.monthTextLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.monthTextLabel.SizeF = New System.Drawing.SizeF(275.0!, 25.0!)
        Me.monthTextLabel.StylePriority.UseFont = False
        Me.monthTextLabel.StylePriority.UseTextAlignment = False
        Me.monthTextLabel.Text = "monthTextLabel"
        '
        'yearNoLabel
        '
        Me.yearNoLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.jahr")})
        Me.yearNoLabel.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.yearNoLabel.LocationFloat = New DevExpress.Utils.PointFloat(308.0!, 8.0!)
        Me.yearNoLabel.Name = "yearNoLabel"
        Me.yearNoLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.yearNoLabel.SizeF = New System.Drawing.SizeF(25.0!, 25.0!)
        Me.yearNoLabel.StylePriority.UseFont = False
        Me.yearNoLabel.Visible = False
        '
        'monthNoLabel
        '
        Me.monthNoLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "monat.monat")})
        Me.monthNoLabel.LocationFloat = New DevExpress.Utils.PointFloat(333.0!, 8.0!)
        Me.monthNoLabel.Name = "monthNoLabel"
        Me.monthNoLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.monthNoLabel.SizeF = New System.Drawing.SizeF(25.0!, 25.0!)
        Me.monthNoLabel.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Sms_pro_creditDataSet1
        '
        Me.Sms_pro_creditDataSet1.DataSetName = "sms_pro_creditDataSet"
        Me.Sms_pro_creditDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MonatTableAdapter
        '
        Me.MonatTableAdapter.ClearBeforeFill = True
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel19, Me.XrLabel18})
        Me.TopMargin.HeightF = 40.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(492.0!, 17.0!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(158.0!, 17.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "(c) 2008, Contoso Ltd."
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(8.0!, 17.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(142.0!, 17.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Salonpilot Report"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel12})
        Me.ReportHeader.HeightF = 43.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Teal
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(17.0!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(325.0!, 43.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseForeColor = False
        Me.XrLabel12.Text = "Monatsabschluss"
        '
        'MonthlyCloseID
        '
        Me.MonthlyCloseID.Description = "Monatsabschluss ID"
        Me.MonthlyCloseID.Name = "MonthlyCloseID"
        Me.MonthlyCloseID.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.MonthlyCloseID.Value = 0
        Me.MonthlyCloseID.Visible = False
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(25.0!, 0.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(301.0!, 23.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo2.Format = "Seite {0} von {1}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(342.0!, 0.0!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(301.0!, 23.0!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.XrPageInfo2})
        Me.BottomMargin.HeightF = 32.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'MyCompany
        '
        Me.MyCompany.Name = "MyCompany"
        Me.MyCompany.Value = ""
        '
        'CashAccountName
        '
        Me.CashAccountName.Name = "CashAccountName"
        Me.CashAccountName.Value = ""
        '
        'MitarbeiterTableAdapter
        '
        Me.MitarbeiterTableAdapter.ClearBeforeFill = True
        '
        'ParFirst
        '
        Me.ParFirst.Name = "ParFirst"
        Me.ParFirst.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.DateTime
        Me.ParFirst.Value = New Date(CType(0, Long))
        '
        'ParLast
        '
        Me.ParLast.Name = "ParLast"
        Me.ParLast.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.DateTime
        Me.ParLast.Value = New Date(CType(0, Long))
        '
        'ParMonth
        '
        Me.ParMonth.Name = "ParMonth"
        Me.ParMonth.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.ParMonth.Value = 0
        '
        'ParYear
        '
        Me.ParYear.Name = "ParYear"
        Me.ParYear.ParameterType = DevExpress.XtraReports.Parameters.ParameterType.Int32
        Me.ParYear.Value = 0
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.DataAdapter = Me.MitarbeiterTableAdapter
        Me.DetailReport.DataMember = "mitarbeiter"
        Me.DetailReport.DataSource = Me.Sms_pro_employeeDataSet
        Me.DetailReport.FilterString = "([einstellungsdatum] <= ?ParFirst Or [einstellungsdatum] >= ?ParFirst And [einstell" & _
            "ungsdatum] <= ?ParLast) And ([ausscheidungsdatum] Is Null Or [ausscheidungsdatum]" & _
            " >= ?ParFirst)"
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3})
        Me.Detail1.HeightF = 25.0!
        Me.Detail1.Name = "Detail1"
        '
        'SumCredits
        '
        Me.SumCredits.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SumCredits.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.SumCredits.LocationFloat = New DevExpress.Utils.PointFloat(142.0!, 158.9998!)
        Me.SumCredits.Name = "SumCredits"
        Me.SumCredits.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.SumCredits.SizeF = New System.Drawing.SizeF(116.0!, 25.0!)
        Me.SumCredits.StylePriority.UseBorders = False
        Me.SumCredits.StylePriority.UseFont = False
        Me.SumCredits.StylePriority.UseTextAlignment = False
        Me.SumCredits.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel62
        '
        Me.XrLabel62.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel62.LocationFloat = New DevExpress.Utils.PointFloat(7.333298!, 158.9998!)
        Me.XrLabel62.Name = "XrLabel62"
        Me.XrLabel62.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel62.SizeF = New System.Drawing.SizeF(125.6667!, 25.0!)
        Me.XrLabel62.StylePriority.UseFont = False
        Me.XrLabel62.StylePriority.UseTextAlignment = False
        Me.XrLabel62.Text = "Offene Posten"
        Me.XrLabel62.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel63
        '
        Me.XrLabel63.Font = New System.Drawing.Font("Wingdings", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.XrLabel63.LocationFloat = New DevExpress.Utils.PointFloat(283.0!, 158.9998!)
        Me.XrLabel63.Name = "XrLabel63"
        Me.XrLabel63.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel63.SizeF = New System.Drawing.SizeF(25.0!, 25.0!)
        Me.XrLabel63.StylePriority.UseFont = False
        Me.XrLabel63.StylePriority.UseTextAlignment = False
        Me.XrLabel63.Text = "ç"
        Me.XrLabel63.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel64
        '
        Me.XrLabel64.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.XrLabel64.LocationFloat = New DevExpress.Utils.PointFloat(317.0!, 158.9998!)
        Me.XrLabel64.Name = "XrLabel64"
        Me.XrLabel64.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel64.SizeF = New System.Drawing.SizeF(161.7917!, 25.0!)
        Me.XrLabel64.StylePriority.UseFont = False
        Me.XrLabel64.StylePriority.UseTextAlignment = False
        Me.XrLabel64.Text = "Kunden lassen anschreiben"
        Me.XrLabel64.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'RepMonthlyCloseN
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.TopMargin, Me.ReportHeader, Me.BottomMargin, Me.DetailReport})
        Me.DataAdapter = Me.MonatTableAdapter
        Me.DataMember = "monat"
        Me.DataSource = Me.Sms_pro_creditDataSet1
        Me.FilterString = "[id] = ?MonthlyCloseID"
        Me.Margins = New System.Drawing.Printing.Margins(100, 50, 40, 32)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.MonthlyCloseID, Me.MyCompany, Me.CashAccountName, Me.ParFirst, Me.ParLast, Me.ParMonth, Me.ParYear})
        Me.RequestParameters = False
        Me.Version = "9.3"
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitarbeiterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_employeeDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sms_pro_creditDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
