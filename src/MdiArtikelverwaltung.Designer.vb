Partial Class MdiArtikelverwaltung
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim nm As ApplicationFrame = MdiParent
        nm.disposeArtikelverwaltung()
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer


End Class
