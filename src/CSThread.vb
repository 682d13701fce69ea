''' <summary>
''' Data for a serial-letter job. Dispose empties its lists and strings and resets a process-wide
''' flag. It does not touch aFrame.
''' </summary>
Friend Class CSThread
    Implements IDisposable
    Public dotFileName As String
    Public Message As String
    Public subject As String
    Public serialletter As New List(Of Integer)
    Public attachments As List(Of String)
    Public aFrame As ApplicationFrame
    Public protList As New List(Of String)
    Public errCount As Long = 0

    Public program As wordProcessor = wordProcessor.no

    Enum wordProcessor
        no
        word
        rtf
    End Enum

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If serialletter IsNot Nothing Then serialletter.Clear()
                If protList IsNot Nothing Then protList.Clear()
                ' attachments is never created here, so it may still be Nothing.
                If attachments IsNot Nothing Then attachments.Clear()
                dotFileName = ""
                Message = ""
                subject = ""
            End If

            ' CheckForIllegalCrossThreadCalls is shared by all controls. Disposing any job turns
            ' cross-thread checks back on for the whole application, and this runs even when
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
