Option Strict Off
Option Explicit On

Namespace sms_pro_systemGRDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class groupTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemGRDataSet.groupDataTable)
        
        Public Sub New()
            MyBase.New("group", My.MySettings.Default.sms_pro_systemGRConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class rightsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemGRDataSet.rightsDataTable)
        
        Public Sub New()
            MyBase.New("rights", My.MySettings.Default.sms_pro_systemGRConnectionString)
        End Sub
    End Class
    
End Namespace
