''' <summary>
''' Pairs an integer id with a description text, along with transid and transtab values, and turns
''' an id into display text by searching a list of such pairs.
''' </summary>
Public Class CLookup
    Private _id As Integer
    Private _description As String
    Friend Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Friend Property description As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    Private _transid As Integer
    Friend Property transid As Integer
        Get
            Return _transid
        End Get
        Set(ByVal value As Integer)
            _transid = value
        End Set
    End Property

    Private _transtab As String
    Friend Property transtab As String
        Get
            Return _transtab
        End Get
        Set(ByVal value As String)
            _transtab = value
        End Set
    End Property

    Public Sub New(idInt As Integer, descriptionStr As String)
        id = idInt
        description = descriptionStr
    End Sub

    ''' <summary>
    ''' Returns "-" when the list is Nothing or id is 0 or negative, the description of the first
    ''' entry with that id, or the fixed text "Wert gelöscht" when a positive id has no entry. For
    ''' example, id 0 gives "-" even if an entry with id 0 exists.
    ''' </summary>
    Public Shared Function GetLookupDescriptionFromLookupList(id As Integer, lookups As List(Of CLookup)) As String
        Dim result As String = "-"

        If Not lookups Is Nothing AndAlso id > 0 Then
            Dim lookup As CLookup = lookups.FirstOrDefault(Function(l) l.id = id)
            If Not lookup Is Nothing Then
                result = lookup.description
            Else
                result = "Wert gelöscht"
            End If

        End If

        Return result
    End Function
End Class
