''' <summary>
''' Has no migration steps: SchemaUpdate and DataUpdate only call IncPatch on their version and
''' report success.
''' </summary>
Public Class CSystemUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub
    Public Overrides Function DataUpdate() As Boolean
        existingVerData.IncPatch()
        Return True
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        existingVer.IncPatch()
        Return True
    End Function

End Class
