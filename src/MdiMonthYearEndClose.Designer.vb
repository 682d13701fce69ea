Partial Class MdiMonthYearEndClose
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Shared _this As MdiMonthYearEndClose

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim appFrame As ApplicationFrame = TryCast(Me.MdiParent, ApplicationFrame)
        If appFrame IsNot Nothing Then appFrame.disposeMonthClose()
        MdiMonthYearEndClose._this = Nothing
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
End Class
