Option Strict Off
Option Explicit On

Namespace sms_pro_systemDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class barcode_hilfe_countryTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.barcode_hilfe_countryDataTable)
        
        Public Sub New()
            MyBase.New("barcode_hilfe_country", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bondruck_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.bondruck_luDataTable)
        
        Public Sub New()
            MyBase.New("bondruck_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bonus_system_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.bonus_system_luDataTable)
        
        Public Sub New()
            MyBase.New("bonus_system_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bonus_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.bonus_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("bonus_typ_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bool_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.bool_luDataTable)
        
        Public Sub New()
            MyBase.New("bool_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bundesland_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.bundesland_luDataTable)
        
        Public Sub New()
            MyBase.New("bundesland_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
        
        Public Overridable Function FillByCountry(ByVal dataTable As sms_pro_systemDataSet.bundesland_luDataTable, ByVal country As String) As Integer
            Return Me.FillWhere(dataTable, "WHERE country = ? ORDER BY bezeichnung", country)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class confession_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.confession_luDataTable)
        
        Public Sub New()
            MyBase.New("confession_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class coupontyp_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.coupontyp_luDataTable)
        
        Public Sub New()
            MyBase.New("coupontyp_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class customer_filter_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.customer_filter_luDataTable)
        
        Public Sub New()
            MyBase.New("customer_filter_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class evenodd_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.evenodd_luDataTable)
        
        Public Sub New()
            MyBase.New("evenodd_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class familienstand_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.familienstand_luDataTable)
        
        Public Sub New()
            MyBase.New("familienstand_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class farbtechnik_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.farbtechnik_luDataTable)
        
        Public Sub New()
            MyBase.New("farbtechnik_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class farbtyp_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.farbtyp_luDataTable)
        
        Public Sub New()
            MyBase.New("farbtyp_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class fehlzeitgrund_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.fehlzeitgrund_luDataTable)
        
        Public Sub New()
            MyBase.New("fehlzeitgrund_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class feiertag_land_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.feiertag_land_luDataTable)
        
        Public Sub New()
            MyBase.New("feiertag_land_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class feiertag_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.feiertag_luDataTable)
        
        Public Sub New()
            MyBase.New("feiertag_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class formatstring_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.formatstring_luDataTable)
        
        Public Sub New()
            MyBase.New("formatstring_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class gehaltsmodell_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.gehaltsmodell_luDataTable)
        
        Public Sub New()
            MyBase.New("gehaltsmodell_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class geschlecht_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.geschlecht_luDataTable)
        
        Public Sub New()
            MyBase.New("geschlecht_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class haarlaenge_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.haarlaenge_luDataTable)
        
        Public Sub New()
            MyBase.New("haarlaenge_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class janeinleicht_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.janeinleicht_luDataTable)
        
        Public Sub New()
            MyBase.New("janeinleicht_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kontaktart_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.kontaktart_luDataTable)
        
        Public Sub New()
            MyBase.New("kontaktart_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class kundentyp_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.kundentyp_luDataTable)
        
        Public Sub New()
            MyBase.New("kundentyp_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class labelsTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.labelsDataTable)
        
        Public Sub New()
            MyBase.New("labels", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class ladengeschaeftTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.ladengeschaeftDataTable)
        
        Public Sub New()
            MyBase.New("ladengeschaeft", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class land_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.land_luDataTable)
        
        Public Sub New()
            MyBase.New("land_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class mitarbeiterstatus_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.mitarbeiterstatus_luDataTable)
        
        Public Sub New()
            MyBase.New("mitarbeiterstatus_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class mwst_satzTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.mwst_satzDataTable)
        
        Public Sub New()
            MyBase.New("mwst_satz", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
        
        Public Overridable Function FillByAccountFrame(ByVal dataTable As sms_pro_systemDataSet.mwst_satzDataTable, ByVal accountframe As String) As Integer
            Return Me.FillWhere(dataTable, "WHERE accountframe = ? ORDER BY id_intern", accountframe)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class pers_discount_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.pers_discount_luDataTable)
        
        Public Sub New()
            MyBase.New("pers_discount_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class position_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.position_luDataTable)
        
        Public Sub New()
            MyBase.New("position_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class premiumsystemstandard_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.premiumsystemstandard_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("premiumsystemstandard_typ_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class prio_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.prio_luDataTable)
        
        Public Sub New()
            MyBase.New("prio_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class provisionsart_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.provisionsart_luDataTable)
        
        Public Sub New()
            MyBase.New("provisionsart_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class provisionsmodell_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.provisionsmodell_luDataTable)
        
        Public Sub New()
            MyBase.New("provisionsmodell_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class prämientyp_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.prämientyp_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("prämientyp_typ_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class service_task_perform_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.service_task_perform_luDataTable)
        
        Public Sub New()
            MyBase.New("service_task_perform_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class service_task_typTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.service_task_typDataTable)
        
        Public Sub New()
            MyBase.New("service_task_typ", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class service_tasks_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.service_tasks_luDataTable)
        
        Public Sub New()
            MyBase.New("service_tasks_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class service_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.service_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("service_typ_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skrTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skrDataTable)
        
        Public Sub New()
            MyBase.New("skr", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
        
        Public Overridable Function FillByAccountFrameAndChosen(ByVal dataTable As sms_pro_systemDataSet.skrDataTable, ByVal kontenrahmen As String, ByVal auswahl As Boolean) As Integer
            Return Me.FillWhere(dataTable, "WHERE kontenrahmen = ? AND auswahl = ? ORDER BY konto", kontenrahmen, auswahl)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_accountframe_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_accountframe_luDataTable)
        
        Public Sub New()
            MyBase.New("skr_accountframe_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_auswahlTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_auswahlDataTable)
        
        Public Sub New()
            MyBase.New("skr_auswahl", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_function_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_function_luDataTable)
        
        Public Sub New()
            MyBase.New("skr_function_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_kontengruppeTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_kontengruppeDataTable)
        
        Public Sub New()
            MyBase.New("skr_kontengruppe", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_kontenklasseTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_kontenklasseDataTable)
        
        Public Sub New()
            MyBase.New("skr_kontenklasse", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class skr_kontentypTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.skr_kontentypDataTable)
        
        Public Sub New()
            MyBase.New("skr_kontentyp", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class stilliste_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.stilliste_luDataTable)
        
        Public Sub New()
            MyBase.New("stilliste_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class systemeinstellungenTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.systemeinstellungenDataTable)
        
        Public Sub New()
            MyBase.New("systemeinstellungen", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class welle_typ_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.welle_typ_luDataTable)
        
        Public Sub New()
            MyBase.New("welle_typ_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class wochentag_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.wochentag_luDataTable)
        
        Public Sub New()
            MyBase.New("wochentag_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class worktime_kind_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.worktime_kind_luDataTable)
        
        Public Sub New()
            MyBase.New("worktime_kind_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class zielgruppe_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_systemDataSet.zielgruppe_luDataTable)
        
        Public Sub New()
            MyBase.New("zielgruppe_lu", My.MySettings.Default.sms_pro_systemConnectionString)
        End Sub
    End Class
    
End Namespace
