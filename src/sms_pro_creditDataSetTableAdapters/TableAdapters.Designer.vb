Option Strict Off
Option Explicit On

Namespace sms_pro_creditDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class ausgabeTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.ausgabeDataTable)
        
        Public Sub New()
            MyBase.New("ausgabe", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillBySingleDate(ByVal dataTable As sms_pro_creditDataSet.ausgabeDataTable, ByVal datum As Date, ByVal kassen_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum < ? AND kassen_id = ? ORDER BY belegnummer", datum.Date, datum.Date.AddDays(1), kassen_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class belegnummernkreisTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.belegnummernkreisDataTable)
        
        Public Sub New()
            MyBase.New("belegnummernkreis", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class ea_transit_kontoTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.ea_transit_kontoDataTable)
        
        Public Sub New()
            MyBase.New("ea_transit_konto", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillByInterval(ByVal dataTable As sms_pro_creditDataSet.ea_transit_kontoDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum <= ? ORDER BY datum, uhrzeit", von, bis)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kasseTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.kasseDataTable)
        
        Public Sub New()
            MyBase.New("kasse", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kassenabschlussTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.kassenabschlussDataTable)
        
        Public Sub New()
            MyBase.New("kassenabschluss", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillByDate(ByVal dataTable As sms_pro_creditDataSet.kassenabschlussDataTable, ByVal datum As Date, ByVal kassen_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum < ? AND kassen_id = ?", datum.Date, datum.Date.AddDays(1), kassen_id)
        End Function
        
        Public Overridable Function FillByTimespan(ByVal dataTable As sms_pro_creditDataSet.kassenabschlussDataTable, ByVal von As Date, ByVal bis As Date, ByVal kassen_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum <= ? AND kassen_id = ? ORDER BY datum", von, bis, kassen_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kassenbonTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.kassenbonDataTable)
        
        Public Sub New()
            MyBase.New("kassenbon", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
        
        Public Overridable Function FillByDate(ByVal dataTable As sms_pro_creditDataSet.kassenbonDataTable, ByVal datum As Global.System.Nullable(Of Date)) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum < ? ORDER BY belegnummer", datum.Value.Date, datum.Value.Date.AddDays(1))
        End Function
        
        Public Overridable Function FillByTimespan(ByVal dataTable As sms_pro_creditDataSet.kassenbonDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE datum >= ? AND datum <= ? ORDER BY belegnummer", von, bis)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class monatTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.monatDataTable)
        
        Public Sub New()
            MyBase.New("monat", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class offener_bonTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.offener_bonDataTable)
        
        Public Sub New()
            MyBase.New("offener_bon", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class positionTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.positionDataTable)
        
        Public Sub New()
            MyBase.New("position", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class zahlungsartTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_creditDataSet.zahlungsartDataTable)
        
        Public Sub New()
            MyBase.New("zahlungsart", My.MySettings.Default.sms_pro_creditConnectionString)
        End Sub
    End Class
    
End Namespace
