''' <summary>
''' This is a special lookup type which has a flag "Externally Managed"
''' If the flag is set, you assume that these lookups will be updated/refreshed by an external source (ie for us e.g. look at the mailcampaign tool. 
''' The campaign tool will update the bookkeeping tables, so we do not try to preset these values ourselves
''' </summary>
''' <remarks></remarks>
Public Class CLookupExtended
    Inherits CLookup

    ''' <summary>
    ''' This constructor leaves both flags False, the Boolean default.
    ''' </summary>
    Public Sub New(ByVal idInt As Integer, ByVal descriptionStr As String)
        MyBase.New(idInt, descriptionStr)
    End Sub

    ''' <summary>
    ''' The flags are stored as given. Both are also settable later through the Friend properties.
    ''' </summary>
    Public Sub New(ByVal idInt As Integer, ByVal descriptionStr As String, externallyManaged As Boolean, visible As Boolean)
        MyBase.New(idInt, descriptionStr)
        _externallyManaged = externallyManaged
        _visible = visible
    End Sub

    ''' <summary>
    ''' These are shared by both constructors, and only the four-argument one sets them.
    ''' </summary>
    Dim _externallyManaged, _visible As Boolean
    ''' <summary>
    ''' Flag telling whether this lookup is managed by an external tool and will be filled through an external import
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property ExternallyManaged() As Boolean
        Get
            Return _externallyManaged
        End Get
        Set(ByVal Value As Boolean)
            _externallyManaged = Value
        End Set
    End Property

    Friend Property Visible() As Boolean
        Get
            Return _visible
        End Get
        Set(ByVal Value As Boolean)
            _visible = Value
        End Set
    End Property

End Class
