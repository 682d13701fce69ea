Friend Class CMessData
    Public Message As String
    Public Recipient As String
    Public CC As String
End Class
Friend Class CThreadSimpleEmails
    Implements IDisposable
    Public Address As String
    Public Message As String
    Public MsgList As List(Of CMessData)
    Public Subject As String
    Public aFrame As MdiTerminplaner
    Public errCount As Long = 0

    Sub New(ByVal messages As List(Of CMessData))
        ' The caller's list is kept, not copied, so Dispose clears that same list for the caller
        ' too.
        MsgList = messages
        errCount = 0
    End Sub

    ''' <summary>
    ''' Leaves MsgList Nothing, which Dispose checks for.
    ''' </summary>
    Sub New()
        errCount = 0
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Message = ""
                If MsgList IsNot Nothing Then MsgList.Clear()
                Subject = ""
                Address = ""
            End If

            ' This flag is shared, so setting it re-enables cross-thread checks for every control
            ' in the application.
            Control.CheckForIllegalCrossThreadCalls = True
        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Dieser Code wird von Visual Basic hinzugefügt, um das Dispose-Muster richtig zu implementieren.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode in Dispose(ByVal disposing As Boolean) weiter oben ein.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region

End Class
