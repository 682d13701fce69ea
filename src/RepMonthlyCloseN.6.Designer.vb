Partial Class RepMonthlyCloseN
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
