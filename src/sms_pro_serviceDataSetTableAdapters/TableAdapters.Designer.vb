Option Strict Off
Option Explicit On

Namespace sms_pro_serviceDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class dienstleistungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_serviceDataSet.dienstleistungDataTable)
        
        Public Sub New()
            MyBase.New("dienstleistung", My.MySettings.Default.sms_pro_serviceConnectionString)
        End Sub
        
        Public Overridable Function FindByWildcard(ByVal dataTable As sms_pro_serviceDataSet.dienstleistungDataTable, ByVal bezeichnung As String, ByVal interne_artikel_nr As String, ByVal bnc_nummer As String, ByVal typ_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE bezeichnung LIKE ? AND interne_artikel_nr LIKE ? AND bnc_nummer LIKE ? AND typ_id = ? ORDER BY bezeichnung", bezeichnung, interne_artikel_nr, bnc_nummer, typ_id)
        End Function
        
        Public Overridable Function FindByWildcard2(ByVal dataTable As sms_pro_serviceDataSet.dienstleistungDataTable, ByVal bezeichnung As String, ByVal interne_artikel_nr As String, ByVal bnc_nummer As String) As Integer
            Return Me.FillWhere(dataTable, "WHERE bezeichnung LIKE ? AND interne_artikel_nr LIKE ? AND bnc_nummer LIKE ? ORDER BY bezeichnung", bezeichnung, interne_artikel_nr, bnc_nummer)
        End Function
        
        Public Overridable Function SucheDienstleistungstyp(ByVal dataTable As sms_pro_serviceDataSet.dienstleistungDataTable, ByVal typ_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE typ_id = ? ORDER BY bezeichnung", typ_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class dienstleistung_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_serviceDataSet.dienstleistung_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("dienstleistung_typ_lu", My.MySettings.Default.sms_pro_serviceConnectionString)
        End Sub
        
        Public Overridable Function FillSorted(ByVal dataTable As sms_pro_serviceDataSet.dienstleistung_typ_luDataTable) As Integer
            Return Me.FillWhere(dataTable, "ORDER BY bezeichnung")
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class preisliste_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_serviceDataSet.preisliste_luDataTable)
        
        Public Sub New()
            MyBase.New("preisliste_lu", My.MySettings.Default.sms_pro_serviceConnectionString)
        End Sub
    End Class
    
End Namespace
