Option Strict Off
Option Explicit On

Namespace sms_pro_creditDataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class ausgabeTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet1.ausgabeDataTable)
        
        Public Sub New()
            MyBase.New("ausgabe", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class CostElementDefinitionsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet1.CostElementDefinitionsDataTable)
        
        Public Sub New()
            MyBase.New("CostElementDefinitions", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillByAll(ByVal dataTable As sms_pro_creditDataSet1.CostElementDefinitionsDataTable) As Integer
            Return Me.FillWhere(dataTable, "ORDER BY id")
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skrTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet1.skrDataTable)
        
        Public Sub New()
            MyBase.New("skr", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillByAccountFrame(ByVal dataTable As sms_pro_creditDataSet1.skrDataTable, ByVal kontenrahmen As String) As Integer
            Return Me.FillWhere(dataTable, "WHERE kontenrahmen = ? ORDER BY konto", kontenrahmen)
        End Function
        
        Public Overridable Function FillByAccountFrameAndChosen(ByVal dataTable As sms_pro_creditDataSet1.skrDataTable, ByVal kontenrahmen As String, ByVal auswahl As Boolean) As Integer
            Return Me.FillWhere(dataTable, "WHERE kontenrahmen = ? AND auswahl = ? ORDER BY konto", kontenrahmen, auswahl)
        End Function
    End Class
    
End Namespace
