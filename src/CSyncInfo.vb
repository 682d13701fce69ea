''' <summary>
''' Holds the record guid and the sync action that travel with each payload.
''' </summary>
Public Class CSyncInfo
    Public guid As String
    Public action As CSyncMethod

    Public Sub New(_guid As String, _action As CSyncMethod)
        guid = _guid
        action = _action
    End Sub

    Public Sub clear()
        guid = ""
        action = CSyncMethod.NoAction
    End Sub

    Public Function Action_ToString() As String
        ' Sends the enum's numeric value, e.g. an action stored as 3 becomes the text "3".
        Return CType(action, Byte).ToString
    End Function
End Class
