''' <summary>
''' Holds only the frame reference. Dispose has nothing of its own to release and just turns
''' cross-thread checks back on for the whole application, since that flag is shared by all
''' controls.
''' </summary>
Friend Class CThreadSimpleSendOutbox
    Implements IDisposable
    Public aFrame As ApplicationFrame
    Public canBeDisposed As Boolean = False

    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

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
End Class
