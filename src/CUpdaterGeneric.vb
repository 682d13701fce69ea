''' <summary>
''' Base for the updaters: it holds an existing and a required schema version plus a data pair built
''' as new CVersion objects from the same two constructor arguments, so that subclasses can advance
''' either pair with IncPatch. The read-only properties declare no type and therefore return Object.
''' </summary>
Public MustInherit Class CUpdaterGeneric
    Protected existingVer As CVersion
    Protected requiredVer As CVersion
    Protected existingVerData As CVersion
    Protected requiredVerData As CVersion


    Public MustOverride Function SchemaUpdate() As Boolean

    Public MustOverride Function DataUpdate() As Boolean

    ReadOnly Property existingVersion
        Get
            Return existingVer
        End Get
    End Property

    ReadOnly Property requiredVersion
        Get
            Return requiredVer
        End Get
    End Property

    ReadOnly Property existingVersionForData
        Get
            Return existingVerData
        End Get
    End Property

    ReadOnly Property requiredVersionForData
        Get
            Return requiredVerData
        End Get
    End Property

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        existingVer = exVer
        requiredVer = reqVer
        existingVerData = New CVersion(exVer)
        requiredVerData = New CVersion(reqVer)
    End Sub


End Class
