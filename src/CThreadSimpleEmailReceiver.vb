Friend Class CThreadSimpleEmailReceiver
    Implements IDisposable
    Public EMailServer As String
    Public User As String
    Public Password As String
    Public SubjectKeyword As String
    Public aScheduler As MdiTerminplaner
    Public aFrame As ApplicationFrame
    Public errCount As Long = 0
    Public eMailReceiver As CEmailReceiver = Nothing
    Public canBeDisposed As Boolean = False

    ''' <summary>
    ''' Returns Nothing until CreateEmailReceiver has run.
    ''' </summary>
    Public ReadOnly Property emailList() As CEmailList
        Get
            If Not eMailReceiver Is Nothing Then
                Return eMailReceiver.ReceivedMailList
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Builds the receiver only once, on the standard POP3 port 110. Later changes to EMailServer,
    ''' User or Password do not reach an existing receiver.
    ''' </summary>
    Friend Sub CreateEmailReceiver()
        If eMailReceiver Is Nothing Then
            Dim pw As String = Password
            eMailReceiver = New CEmailReceiver(EMailServer, User, pw, 110, False)
        End If
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If eMailReceiver IsNot Nothing Then eMailReceiver.Dispose()
            End If

            ' This shared flag re-enables cross-thread checks application-wide, even when
            ' disposing is False.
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
