Option Strict Off
Option Explicit On

Namespace sms_pro_pabDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class companyTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_pabDataSet.companyDataTable)
        
        Public Sub New()
            MyBase.New("company", My.MySettings.Default.sms_pro_pabConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class emailadressbuchTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_pabDataSet.emailadressbuchDataTable)
        
        Public Sub New()
            MyBase.New("emailadressbuch", My.MySettings.Default.sms_pro_pabConnectionString)
        End Sub
    End Class
    
End Namespace
