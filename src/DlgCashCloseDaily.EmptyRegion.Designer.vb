Partial Class DlgCashCloseDaily
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Windows Form Designer generated code "



#End Region


End Class
