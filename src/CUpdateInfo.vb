''' <summary>
''' Parses one semicolon-separated line of an update list into fields. Column positions are shared
''' static indices set by HeaderIndex from the header line: it resets all of them to -1, then
''' records the position of each recognised header ("Name", "Version", "Date", "Needed
''' Installation", "Software", "Comments"). Unknown columns are ignored, and a missing column keeps
''' -1, so its field is skipped. HeaderIndex must therefore run before any entries are built, and
''' its indices apply to every later line process-wide. Example: the header
''' "Name;Version;Software;Comments;Date" yields idxName 0, idxVersion 1, idxProgram 2,
''' idxDescription 3 and idxDate 4. A line with fewer than five fields leaves every field unset,
''' including versionObj and neededVersionObj. The date column goes through CDate, which follows the
''' current culture and throws on text it cannot parse.
''' </summary>
Public Class CUpdateInfo
    Public name$, version$
    Public sourceDir$
    Public program As String
    Private intVersion As CVersion
    Private intNeededVersion As CVersion
    Public datum As Date
    Public marked As Boolean = False
    Public description As String = ""
    Public neededInstallation$
    Public ReadOnly Property versionObj As CVersion
        Get
            Return intVersion
        End Get
    End Property
    Public ReadOnly Property neededVersionObj As CVersion
        Get
            Return intNeededVersion
        End Get
    End Property
#Region "header indexes"
    Private Shared idxName As Integer = -1
    Private Shared idxVersion As Integer = -1
    Private Shared idxDate As Integer = -1
    Private Shared idxNeededInstallation As Integer = -1
    Private Shared idxDescription As Integer = -1
    Private Shared idxProgram As Integer = -1
#End Region

    Public Sub New(line As String)
        Dim s = line.Split(New Char() {";"c})
        If s.Length >= 5 Then
            If idxName >= 0 Then
                name = s(idxName)
            End If
            If idxVersion >= 0 Then
                version = s(idxVersion)
            End If

            If idxDate >= 0 Then
                datum = CDate(s(idxDate))
            End If
            If idxNeededInstallation >= 0 Then
                neededInstallation = s(idxNeededInstallation)
            End If
            If idxDescription >= 0 Then
                description = s(idxDescription)
            End If
            If idxProgram >= 0 Then
                program = s(idxProgram)
            End If

            Me.sourceDir = ""
            Me.intVersion = New CVersion(version)
            Me.intNeededVersion = New CVersion(neededInstallation)
        End If

    End Sub

    Public Shared Sub HeaderIndex(line$)
        initHeaderIndices()
        Dim idx = 0
        Dim s = line.Split(New Char() {";"c})
        For Each te In s
            Select Case te
                Case "Name"
                    CUpdateInfo.idxName = idx
                Case "Version"
                    CUpdateInfo.idxVersion = idx
                Case "Date"
                    CUpdateInfo.idxDate = idx
                Case "Needed Installation"
                    CUpdateInfo.idxNeededInstallation = idx
                Case "Software"
                    CUpdateInfo.idxProgram = idx
                Case "Comments"
                    CUpdateInfo.idxDescription = idx

            End Select
            idx += 1
        Next


    End Sub

    Private Shared Sub initHeaderIndices()
        idxName = -1
        idxVersion = -1
        idxDate = -1
        idxNeededInstallation = -1
        idxDescription = -1
        idxProgram = -1

    End Sub
End Class
