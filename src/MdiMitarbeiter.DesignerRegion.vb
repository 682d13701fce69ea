Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Designer"


#End Region


End Class
