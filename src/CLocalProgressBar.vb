''' <summary>
''' Wraps a progress bar control so that worker threads can set its range and value. Every setter
''' and IncreaseProgress hands the change to the control's UI thread with Invoke, where the
''' ThreadSafe methods apply it. Reading EditValue goes to the control directly and yields 0 when no
''' control was given.
''' </summary>
Public Class CLocalProgressBar

    Private progress As DevExpress.XtraEditors.ProgressBarControl
    Private _maxval As Integer
    Private _editval As Integer

    Public Sub New(ByRef proBar As DevExpress.XtraEditors.ProgressBarControl)
        progress = proBar
    End Sub
    ''' <summary>
    ''' Sets the range to 0..maxVal straight away through the Maximum setter, so this constructor
    ''' already blocks until the UI thread has run.
    ''' </summary>
    Public Sub New(ByRef proBar As DevExpress.XtraEditors.ProgressBarControl, maxVal As Integer)
        progress = proBar
        Maximum = maxVal
    End Sub

    ' increases the progress
    Public Sub IncreaseProgress()
        ' Invoke blocks until the UI thread has run the call. The setters store _maxval and _editval
        ' on the UI thread, so they are not overwritten before they are read.
        progress.Invoke(New MethodInvoker(AddressOf ThreadSafeIncrement))
    End Sub

    Public Property EditValue() As Integer
        Get
            If Not (progress Is Nothing) Then
                Return CInt(progress.EditValue)
            End If
            Return 0
        End Get
        Set(ByVal value As Integer)
            progress.Invoke(New MethodInvoker(Sub()
                                                  _editval = value
                                                  ThreadSafeEditValue()
                                              End Sub))
        End Set
    End Property
    Public WriteOnly Property Maximum() As Integer
        Set(ByVal value As Integer)
            progress.Invoke(New MethodInvoker(Sub()
                                                  _maxval = value
                                                  ThreadSafeMaximum()
                                              End Sub))
        End Set
    End Property

    ''' <summary>
    ''' Runs on the UI thread. The minimum is always reset to 0, so a bar given a maximum of 100
    ''' counts from 0 to 100.
    ''' </summary>
    Friend Sub ThreadSafeMaximum()
        If Not (progress Is Nothing) Then
            progress.Properties.Minimum = 0
            progress.Properties.Maximum = _maxval
        End If
    End Sub
    Friend Sub ThreadSafeIncrement()
        If Not (progress Is Nothing) Then
            progress.EditValue += 1
            progress.Refresh()
        End If
    End Sub
    Friend Sub ThreadSafeEditValue()
        If Not (progress Is Nothing) Then
            progress.EditValue = _editval
            progress.Refresh()
        End If
    End Sub

End Class
