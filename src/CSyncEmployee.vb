''' <summary>
''' Specialises CSync for employees. It uses the subject "Sync Employee" and hands received payloads
''' to CEmployeeData.Synchronize with a semicolon separator.
''' </summary>
Public Class CSyncEmployee
    Inherits CSync

    Private Shared mySubject As String = "Sync Employee"

    Public Shared Shadows ReadOnly Property SyncSubject As String
        Get
            Return mySubject
        End Get
    End Property

    Public Sub New(_data As String, _recipient As String, _syncInfo As CSyncInfo)
        MyBase.New(_data, _recipient, mySubject, _syncInfo)
    End Sub


    Public Sub New(_dataList As List(Of String), _recipient As String, _syncInfo As CSyncInfo)
        MyBase.New(_dataList, _recipient, mySubject, _syncInfo)
    End Sub


    Public Overrides Sub Synchronize()
        Dim empData As New CEmployeeData
        empData.Synchronize(data, ";")
    End Sub


    Public Overrides Sub SynchronizeAll()
        Dim empData As New CEmployeeData
        ' Reuses one CEmployeeData, clearing it before each line, and applies the lines in list
        ' order.
        For Each line As String In datalist
            empData.clear()
            empData.Synchronize(line, ";")
        Next
    End Sub

End Class
