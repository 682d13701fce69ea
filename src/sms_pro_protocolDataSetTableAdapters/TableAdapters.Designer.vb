Option Strict Off
Option Explicit On

Namespace sms_pro_protocolDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class actionsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_protocolDataSet.actionsDataTable)
        
        Public Sub New()
            MyBase.New("actions", My.MySettings.Default.sms_pro_protocolConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class moduleTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_protocolDataSet.moduleDataTable)
        
        Public Sub New()
            MyBase.New("module", My.MySettings.Default.sms_pro_protocolConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class protocolTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_protocolDataSet.protocolDataTable)
        
        Public Sub New()
            MyBase.New("protocol", My.MySettings.Default.sms_pro_protocolConnectionString)
        End Sub
        
        Public Overridable Function FillByDateInterval(ByVal dataTable As sms_pro_protocolDataSet.protocolDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE [timestamp] >= ? AND [timestamp] <= ? ORDER BY [timestamp]", von, bis)
        End Function
    End Class
    
End Namespace
