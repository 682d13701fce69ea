Option Strict Off
Option Explicit On

Namespace sms_pro_couponDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class couponTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_couponDataSet.couponDataTable)
        
        Public Sub New()
            MyBase.New("coupon", My.MySettings.Default.sms_pro_couponConnectionString)
        End Sub
        
        Public Overridable Function FillByTimespan(ByVal dataTable As sms_pro_couponDataSet.couponDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE sellingDate >= ? AND sellingDate <= ? ORDER BY sellingDate", von, bis)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class coupon_names_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_couponDataSet.coupon_names_luDataTable)
        
        Public Sub New()
            MyBase.New("coupon_names_lu", My.MySettings.Default.sms_pro_couponConnectionString)
        End Sub
    End Class
    
End Namespace
