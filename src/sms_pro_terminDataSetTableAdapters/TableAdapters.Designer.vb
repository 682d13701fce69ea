Option Strict Off
Option Explicit On

Namespace sms_pro_terminDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class aufgabenTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_terminDataSet.aufgabenDataTable)
        
        Public Sub New()
            MyBase.New("aufgaben", My.MySettings.Default.sms_pro_terminConnectionString)
        End Sub
        
        Public Overridable Function FillByDate(ByVal dataTable As sms_pro_terminDataSet.aufgabenDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE startzeit >= ? AND startzeit <= ? ORDER BY startzeit", von, bis)
        End Function
        
        Public Overridable Function FillByDateBefore(ByVal dataTable As sms_pro_terminDataSet.aufgabenDataTable, ByVal bis As Date, ByVal ok As Boolean, ByVal tag As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE (startzeit <= ? AND ok = ?) OR (startzeit >= ? AND startzeit <= ?) ORDER BY startzeit", bis, ok, tag.Date, tag)
        End Function
        
        Public Overridable Function FillByDateBeforeAll(ByVal dataTable As sms_pro_terminDataSet.aufgabenDataTable, ByVal bis As Date, ByVal tag As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE startzeit <= ? OR (startzeit >= ? AND startzeit <= ?) ORDER BY startzeit", bis, tag.Date, tag)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class labelsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_terminDataSet.labelsDataTable)
        
        Public Sub New()
            MyBase.New("labels", My.MySettings.Default.sms_pro_terminConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class planservice_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_terminDataSet.planservice_luDataTable)
        
        Public Sub New()
            MyBase.New("planservice_lu", My.MySettings.Default.sms_pro_terminConnectionString)
        End Sub
        
        Public Overridable Function FillByTargetGroup(ByVal dataTable As sms_pro_terminDataSet.planservice_luDataTable, ByVal zielgruppe As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE zielgruppe = ? ORDER BY bezeichnung", zielgruppe)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class resourceTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_terminDataSet.resourceDataTable)
        
        Public Sub New()
            MyBase.New("resource", My.MySettings.Default.sms_pro_terminConnectionString)
        End Sub
        
        Public Overrides Function Fill(ByVal dataTable As sms_pro_terminDataSet.resourceDataTable) As Integer
            Return Me.FillWhere(dataTable, "ORDER BY resource_order")
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class terminTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_terminDataSet.terminDataTable)
        
        Public Sub New()
            MyBase.New("termin", My.MySettings.Default.sms_pro_terminConnectionString)
        End Sub
    End Class
    
End Namespace
