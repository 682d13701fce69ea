Option Strict Off
Option Explicit On

Namespace sms_pro_customerDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class behandlungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.behandlungDataTable)
        
        Public Sub New()
            MyBase.New("behandlung", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillSorted(ByVal dataTable As sms_pro_customerDataSet.behandlungDataTable) As Integer
            Return Me.FillWhere(dataTable, "ORDER BY datum DESC")
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class behandlung_artikelTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.behandlung_artikelDataTable)
        
        Public Sub New()
            MyBase.New("behandlung_artikel", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillByBesuch(ByVal dataTable As sms_pro_customerDataSet.behandlung_artikelDataTable, ByVal behandlungs_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE behandlungs_id = ?", behandlungs_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class collection_farbtonTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.collection_farbtonDataTable)
        
        Public Sub New()
            MyBase.New("collection_farbton", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class collection_farbtongruppe_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.collection_farbtongruppe_luDataTable)
        
        Public Sub New()
            MyBase.New("collection_farbtongruppe_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class farbtechnik_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.farbtechnik_luDataTable)
        
        Public Sub New()
            MyBase.New("farbtechnik_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class farbtyp_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.farbtyp_luDataTable)
        
        Public Sub New()
            MyBase.New("farbtyp_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class filterTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.filterDataTable)
        
        Public Sub New()
            MyBase.New("filter", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class filter_detailsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.filter_detailsDataTable)
        
        Public Sub New()
            MyBase.New("filter_details", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillByFilterID(ByVal dataTable As sms_pro_customerDataSet.filter_detailsDataTable, ByVal filterID As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE filterID = ?", filterID)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kontakteTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kontakteDataTable)
        
        Public Sub New()
            MyBase.New("kontakte", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kosmetik_beh_region_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kosmetik_beh_region_luDataTable)
        
        Public Sub New()
            MyBase.New("kosmetik_beh_region_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kosmetik_behandlungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kosmetik_behandlungDataTable)
        
        Public Sub New()
            MyBase.New("kosmetik_behandlung", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillByIdSorted(ByVal dataTable As sms_pro_customerDataSet.kosmetik_behandlungDataTable, ByVal kunden_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE kunden_id = ? ORDER BY datum DESC", kunden_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kosmetik_teilbehandlungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kosmetik_teilbehandlungDataTable)
        
        Public Sub New()
            MyBase.New("kosmetik_teilbehandlung", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kosmetiktechnik_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kosmetiktechnik_luDataTable)
        
        Public Sub New()
            MyBase.New("kosmetiktechnik_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kosmetiktyp_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.kosmetiktyp_luDataTable)
        
        Public Sub New()
            MyBase.New("kosmetiktyp_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class neukunden_fragebogenTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.neukunden_fragebogenDataTable)
        
        Public Sub New()
            MyBase.New("neukunden_fragebogen", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class rezeptur_farbeTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.rezeptur_farbeDataTable)
        
        Public Sub New()
            MyBase.New("rezeptur_farbe", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillByIdSorted(ByVal dataTable As sms_pro_customerDataSet.rezeptur_farbeDataTable, ByVal kunden_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE kunden_id = ? ORDER BY datum DESC", kunden_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class rezeptur_welleTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.rezeptur_welleDataTable)
        
        Public Sub New()
            MyBase.New("rezeptur_welle", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
        
        Public Overridable Function FillByIdSorted(ByVal dataTable As sms_pro_customerDataSet.rezeptur_welleDataTable, ByVal kunden_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE kunden_id = ? ORDER BY datum DESC", kunden_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class welle_wickler_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_customerDataSet.welle_wickler_luDataTable)
        
        Public Sub New()
            MyBase.New("welle_wickler_lu", My.MySettings.Default.sms_pro_customerConnectionString)
        End Sub
    End Class
    
End Namespace
