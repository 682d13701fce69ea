Option Strict Off
Option Explicit On

Namespace sms_pro_employeeDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class arbeitstagTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.arbeitstagDataTable)
        
        Public Sub New()
            MyBase.New("arbeitstag", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillByEmployee(ByVal dataTable As sms_pro_employeeDataSet.arbeitstagDataTable, ByVal mitarbeiterId As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE mitarbeiterId = ? ORDER BY evenodd, wochentag", mitarbeiterId)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class confession_luTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.confession_luDataTable)
        
        Public Sub New()
            MyBase.New("confession_lu", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class fehlzeit_mitarbeiterTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.fehlzeit_mitarbeiterDataTable)
        
        Public Sub New()
            MyBase.New("fehlzeit_mitarbeiter", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillBy(ByVal dataTable As sms_pro_employeeDataSet.fehlzeit_mitarbeiterDataTable, ByVal jahr As Integer, ByVal mitarbeiter_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE YEAR(abwesend_von) = ? AND mitarbeiter_id = ? ORDER BY abwesend_von", jahr, mitarbeiter_id)
        End Function
        
        Public Overridable Function FehlzeitenJahr(ByVal jahr As Integer, ByVal mitarbeiter_id As Integer) As Object
            Return Me.Scalar("SELECT SUM(tage_abwesend) FROM fehlzeit_mitarbeiter WHERE YEAR(abwesend_von) = ? AND mitarbeiter_id = ?", jahr, mitarbeiter_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class mitarbeiterTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.mitarbeiterDataTable)
        
        Public Sub New()
            MyBase.New("mitarbeiter", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillByActivity(ByVal dataTable As sms_pro_employeeDataSet.mitarbeiterDataTable, ByVal mitarbeiter_status As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE mitarbeiter_status = ? ORDER BY nachname, vorname", mitarbeiter_status)
        End Function
        
        Public Overridable Function FillByActivityAndID(ByVal dataTable As sms_pro_employeeDataSet.mitarbeiterDataTable, ByVal mitarbeiter_status As Integer, ByVal id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE mitarbeiter_status = ? OR id = ? ORDER BY nachname, vorname", mitarbeiter_status, id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class monatTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.monatDataTable)
        
        Public Sub New()
            MyBase.New("monat", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class provisionTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.provisionDataTable)
        
        Public Sub New()
            MyBase.New("provision", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillByEmployee(ByVal dataTable As sms_pro_employeeDataSet.provisionDataTable, ByVal mitarbeiter_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE mitarbeiter_id = ? ORDER BY faktor_ab, absolut_ab", mitarbeiter_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class time_recordingTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.time_recordingDataTable)
        
        Public Sub New()
            MyBase.New("time_recording", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillByTimeSpan(ByVal dataTable As sms_pro_employeeDataSet.time_recordingDataTable, ByVal von As Date, ByVal bis As Date) As Integer
            Return Me.FillWhere(dataTable, "WHERE work_day >= ? AND work_day <= ? ORDER BY employee_id, enter", von, bis)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class urlaubTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.urlaubDataTable)
        
        Public Sub New()
            MyBase.New("urlaub", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
        
        Public Overridable Function FillBy(ByVal dataTable As sms_pro_employeeDataSet.urlaubDataTable, ByVal von As Date, ByVal bis As Date, ByVal mitarbeiter_id As Integer) As Integer
            Return Me.FillWhere(dataTable, "WHERE urlaub_von >= ? AND urlaub_bis <= ? AND mitarbeiter_id = ? ORDER BY urlaub_von", von, bis, mitarbeiter_id)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class urlaubsjahrTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_employeeDataSet.urlaubsjahrDataTable)
        
        Public Sub New()
            MyBase.New("urlaubsjahr", My.MySettings.Default.sms_pro_employeeConnectionString)
        End Sub
    End Class
    
End Namespace
