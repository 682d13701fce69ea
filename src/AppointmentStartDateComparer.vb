Imports DevExpress.XtraScheduler

''' <summary>
''' Orders appointments by their start, the earliest first.
''' </summary>
Public Class AppointmentStartDateComparer
    Implements IComparer(Of Appointment)

    Public Function Compare(ByVal x As Appointment, ByVal y As Appointment) As Integer Implements IComparer(Of Appointment).Compare
        Return x.Start.CompareTo(y.Start)
    End Function

End Class
