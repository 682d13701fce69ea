Option Strict Off
Option Explicit On

Namespace sms_pro_rssDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class WebNewsItemTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_rssDataSet.WebNewsItemDataTable)
        
        Public Sub New()
            MyBase.New("WebNewsItem", My.MySettings.Default.sms_pro_rssConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class WebNewsSourceTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_rssDataSet.WebNewsSourceDataTable)
        
        Public Sub New()
            MyBase.New("WebNewsSource", My.MySettings.Default.sms_pro_rssConnectionString)
        End Sub
    End Class
    
End Namespace
