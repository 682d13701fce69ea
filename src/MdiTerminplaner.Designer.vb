Partial Class MdiTerminplaner
    Inherits DevExpress.XtraEditors.XtraForm

    Private Shared _this As MdiTerminplaner

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If TypeOf MyBase.MdiParent Is ApplicationFrame Then DirectCast(MyBase.MdiParent, ApplicationFrame).disposeTerminverwaltung()
        _this = Nothing
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Catch ex As Exception

        End Try
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

End Class
