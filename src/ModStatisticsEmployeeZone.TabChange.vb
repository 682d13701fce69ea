Partial Public Class ModStatisticsEmployeeZone

    ''' <summary>
    ''' The figures of the chosen page are loaded anew for the period.
    ''' </summary>
    Private Sub MATabControl_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles MATabControl.SelectedPageChanged
        If Not flagInNew Then TimespanChanged()
    End Sub

End Class
