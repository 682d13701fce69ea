Option Strict Off
Option Explicit On

Namespace sms_pro_artikelDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class artikelTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.artikelDataTable)
        
        Public Sub New()
            MyBase.New("artikel", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FindArticleWithWildcards(ByVal dataTable As sms_pro_artikelDataSet.artikelDataTable, ByVal bezeichnung As String, ByVal interne_artikel_nr As String, ByVal bnc_nummer As String, ByVal bestellnummer As String) As Integer
            Return Me.FillWhere(dataTable, "WHERE bezeichnung LIKE ? AND interne_artikel_nr LIKE ? AND bnc_nummer LIKE ? AND bestellnummer LIKE ? ORDER BY bezeichnung", bezeichnung, interne_artikel_nr, bnc_nummer, bestellnummer)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class artikeltypTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.artikeltypDataTable)
        
        Public Sub New()
            MyBase.New("artikeltyp", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bestellungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.bestellungDataTable)
        
        Public Sub New()
            MyBase.New("bestellung", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillByDeliveryDateNull(ByVal dataTable As sms_pro_artikelDataSet.bestellungDataTable) As Integer
            Return Me.FillWhere(dataTable, "WHERE lieferdatum IS NULL ORDER BY bestelldatum")
        End Function
        
        Public Overridable Function FillByOrderDateNull(ByVal dataTable As sms_pro_artikelDataSet.bestellungDataTable) As Integer
            Return Me.FillWhere(dataTable, "WHERE bestelldatum IS NULL ORDER BY speicherdatum")
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class bestellung_positionTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.bestellung_positionDataTable)
        
        Public Sub New()
            MyBase.New("bestellung_position", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class herstellerTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.herstellerDataTable)
        
        Public Sub New()
            MyBase.New("hersteller", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class inventurTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.inventurDataTable)
        
        Public Sub New()
            MyBase.New("inventur", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillByState(ByVal dataTable As sms_pro_artikelDataSet.inventurDataTable, ByVal abgeschlossen As Boolean) As Integer
            Return Me.FillWhere(dataTable, "WHERE abgeschlossen = ? ORDER BY datum", abgeschlossen)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class inventur_positionTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.inventur_positionDataTable)
        
        Public Sub New()
            MyBase.New("inventur_position", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillByInventoryID(ByVal dataTable As sms_pro_artikelDataSet.inventur_positionDataTable, ByVal inventur_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE inventur_id = ?", inventur_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class lieferantTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.lieferantDataTable)
        
        Public Sub New()
            MyBase.New("lieferant", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class lieferungTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.lieferungDataTable)
        
        Public Sub New()
            MyBase.New("lieferung", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillByDeliveryOKFlag(ByVal dataTable As sms_pro_artikelDataSet.lieferungDataTable, ByVal lieferung_ok As Boolean) As Integer
            Return Me.FillWhere(dataTable, "WHERE lieferung_ok = ? ORDER BY lieferdatum", lieferung_ok)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class lieferung_positionTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.lieferung_positionDataTable)
        
        Public Sub New()
            MyBase.New("lieferung_position", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillByDelivery(ByVal dataTable As sms_pro_artikelDataSet.lieferung_positionDataTable, ByVal lieferung_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE lieferung_id = ?", lieferung_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class warengruppe_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_artikelDataSet.warengruppe_luDataTable)
        
        Public Sub New()
            MyBase.New("warengruppe_lu", My.MySettings.Default.sms_pro_artikelConnectionString)
        End Sub
        
        Public Overridable Function FillOrderd(ByVal dataTable As sms_pro_artikelDataSet.warengruppe_luDataTable) As Integer
            Return Me.FillWhere(dataTable, "ORDER BY bezeichnung")
        End Function
    End Class
    
End Namespace
