''' <summary>
''' Shows one status-bar progress item and an optional comment label on the main application frame,
''' using only shared state. Init must run first: it caches the frame and its progress item, resets
''' the value to 0 and sets the range to 0..maxval. Until then the other progress methods silently
''' do nothing. Each update calls Application.DoEvents so the bar repaints while a long loop runs on
''' the UI thread.
''' </summary>
Public Class CGlobalProgressBar

    Private Shared aFrame As ApplicationFrame
    Private Shared progress As DevExpress.XtraBars.BarEditItem

    Public Shared Sub Init(ByVal maxval As Integer, Optional ByVal CommentText As String = "")
        aFrame = ApplicationFrame.this
        progress = aFrame.StatusbarProgress

        ' setzt max val
        progress.EditValue = 0
        progress.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        aFrame.EditProgressBar.Minimum = 0
        aFrame.EditProgressBar.Maximum = maxval
        comment(CommentText)
        ApplicationFrame.this.ApplicationStatusBar.Refresh()
    End Sub

    Public Shared Sub HideProgress()
        If IsNothing(progress) Then Exit Sub
        progress.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ApplicationFrame.this.ApplicationStatusBar.Refresh()
    End Sub

    Public Shared Sub IncreaseProgress()
        If IsNothing(progress) Then Exit Sub

        progress.EditValue += 1
        progress.Refresh()
        Application.DoEvents()
    End Sub
    Public Shared Sub SetProgress(ByVal val As Decimal)
        If IsNothing(progress) Then Exit Sub

        progress.EditValue = val
        progress.Refresh()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Unlike the progress methods this does not need Init, and an empty text hides the label
    ''' rather than showing a blank one.
    ''' </summary>
    Public Shared Sub comment(ByVal text As String)
        ApplicationFrame.this.RBarStatComment.Caption = text
        If text = "" Then
            ApplicationFrame.this.RBarStatComment.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            ApplicationFrame.this.RBarStatComment.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        ApplicationFrame.this.ApplicationStatusBar.Refresh()
        Application.DoEvents()
    End Sub

End Class
