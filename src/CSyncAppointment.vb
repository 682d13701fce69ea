''' <summary>
''' Specialises CSync for appointments. It fixes the subject to "Sync Schedule" and chooses
''' recipients according to the configured send mode. Received payloads are handed to
''' CAppointmentData.Synchronize with a semicolon separator.
''' </summary>
Public Class CSyncAppointment
    Inherits CSync

    Private Shared mySubject As String = "Sync Schedule"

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


    Public Shared Function emailOfAppointment(ByVal app As CAppointmentData) As String
        Dim eMail As String = ""
        ' Mode 1 sends to all other subsidiaries. Mode 2 sends to the appointment's own sync
        ' address, unless that address is this subsidiary's. Mode 3 uses the configured address
        ' list. Mode 0 and any other value give an empty string.
        Select Case SyncMode
            Case 0
                eMail = ""
            Case 1
                'Alle
                eMail = allEmails
            Case 2
                'Absender, aber nicht eigene
                eMail = CStr(app.GetValue("emailSyncAddress"))
                If eMail = MySyncAdress Then eMail = ""
            Case 3
                'Liste aus den Einstellungen
                eMail = CStr(CConfiguration.SysGetProfile("SubsidiarySync SendToEmailAddress", ""))
        End Select
        Return eMail
    End Function


    Public Overrides Sub Synchronize()
        Dim appData As New CAppointmentData
        appData.Synchronize(data, ";")
    End Sub


    Public Overrides Sub SynchronizeAll()
        Dim appData As New CAppointmentData
        ' One CAppointmentData is reused for every line and cleared before each one is applied.
        For Each line As String In datalist
            appData.clear()
            appData.Synchronize(line, ";")
        Next
    End Sub


End Class
