''' <summary>
''' Creates distributor records by company name, finds a distributor's id by name, reads single
''' columns, and formats a distributor's company, street, zip and city as an address. Create keeps
''' one shared instance, building it through CreateInstance on the first call, while CreateInstance
''' always returns a new object. Each method builds its own CDistributorData per call, so no record
''' state is carried between calls.
''' </summary>
Public Class CDistributor

    Protected Shared this As CDistributor

    Public Shared Function Create() As CDistributor

        If this Is Nothing Then
            this = CreateInstance()
        End If

        Return this
    End Function

    Public Shared Function CreateInstance() As CDistributor
        Return New CDistributor()
    End Function

    Friend Function AddNew(companyName As String) As Integer
        Dim dData As New CDistributorData()
        ' The id is read only after insert; if the data object reports an error, 0 is returned
        ' instead.
        If dData IsNot Nothing AndAlso Not dData.hasError Then
            dData.company = companyName
            dData.insert()
            Return dData.id
        End If
        Return 0
    End Function

    Friend Function Address(id As Integer) As String
        Dim dData As New CDistributorData(id)

        ' For a stored record the result is three CRLF-separated lines, for example company,
        ' street, then "12345 Town"; on error it stays empty.
        Address = ""
        If dData IsNot Nothing AndAlso Not dData.hasError Then
            Address = dData.company & vbCrLf
            Address = Address & dData.street & vbCrLf
            Address = Address & dData.zip & " " & dData.city
        End If
    End Function

    Friend Function AddressWithLines(id As Integer) As List(Of String)
        Dim dData As New CDistributorData(id)
        Dim li = New List(Of String)

        If dData IsNot Nothing AndAlso Not dData.hasError Then
            li.Add(dData.company)
            li.Add(dData.street)
            li.Add(dData.zip & " " & dData.city)
        End If

        Return li
    End Function

    Friend Function GetColumnById(id As String, columnName As String)
        Dim data As New CDistributorData(CInt(id))
        If data IsNot Nothing Then
            Return data.GetValue(columnName)
        End If
        ' Returns 0 when no data object comes back.
        Return 0
    End Function

    Friend Function GetIDByName(name As String) As Integer
        Dim pData As CDistributorData = CDistributorData.retrieveByCompany(name)
        If pData IsNot Nothing Then
            Return pData.id
        End If
        Return 0
    End Function

End Class
