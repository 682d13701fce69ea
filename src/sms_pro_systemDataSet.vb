Partial Class sms_pro_systemDataSet


    Partial Public Class bundesland_luDataTable
    End Class

End Class
