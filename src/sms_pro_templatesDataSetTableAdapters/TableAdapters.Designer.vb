Option Strict Off
Option Explicit On

Namespace sms_pro_templatesDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EmailTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_templatesDataSet.EmailDataTable)
        
        Public Sub New()
            MyBase.New("Email", My.MySettings.Default.sms_pro_templatesConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class RTFTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_templatesDataSet.RTFDataTable)
        
        Public Sub New()
            MyBase.New("RTF", My.MySettings.Default.sms_pro_templatesConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class WordTableAdapter
        Inherits CTableAdapterBase(Of sms_pro_templatesDataSet.WordDataTable)
        
        Public Sub New()
            MyBase.New("Word", My.MySettings.Default.sms_pro_templatesConnectionString)
        End Sub
    End Class
    
    '''<summary>
    '''Adapter of the SMS table; the forms only create it.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Public Class SMSTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private _clearBeforeFill As Boolean = true
        
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
    End Class
    
End Namespace
