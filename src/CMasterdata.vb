Public Class CMasterdata

    ''' <summary>
    ''' Updates the local data from the masterdata.
    ''' </summary>
    Public Shared Sub ImportMasterdata()
        ' Only CSkrData is refreshed here; no other local data is touched.
        CSkrData.UpdateFromMasterdata()
    End Sub


End Class
