''' <summary>
''' Resolves the program's folder locations as shared state: each configurable folder is loaded from
''' the configuration store on its first read and cached for the rest of the run. Each such property
''' reads its stored value through CConfiguration.SysGetProfile, with a default built from
''' CommonAppDataPath, and returns it with a trailing backslash. Its setter writes a changed value
''' back through SysSetProfile before caching it. UserDataDirectory is a plain cached value, and
''' ProgramDirectory comes from the executable's location. Defaults are computed only while a cache
''' field is empty, so CommonAppDataPath must be set before any folder is first read. Initizalize
''' resets that base path, creates the import, export and system folders, records the per-user
''' folder and publishes the data directory to the application domain.
''' </summary>
Public Class CApplicationManager

    '/// Zentrale Klasse zur Bereitstellung der Anwendungsweiten Konstanten wie z.B. Pfade.
    '/// Try to avoid using many global variables and concentrate the most
    '/// important ones in this class. Allways check the configuration storage, whether
    '/// the requested variable is available. Initialize it only then, when it is not found.
    '/// 

    '/// Global cached variables. The values are always obtained from the configuration file.
    '/// They're cached in the environment for a single program run.
    '/// 
    Private Shared _DataDirectory As String
    Private Shared _GoBDDirectory As String
    Private Shared _UserDataDirectory As String
    Private Shared _ImageDirectory As String
    Private Shared _ExportDirectory As String
    Private Shared _ImportDirectory As String
    Private Shared _SystemDataDirectory As String
    Private Shared _BackupDirectory As String
    ''' <summary>
    ''' The directory defaults below are built from this path, so it has to be set before any of
    ''' them is first read. Outside Windows (no drive letters) it is the database engine's data folder.
    ''' </summary>
    Public Shared Property CommonAppDataPath As String = DefaultCommonAppDataPath()

    Private Shared Function DefaultCommonAppDataPath() As String
        ' Only the Unix platform value takes the engine folder; every other platform value gets
        ' the fixed drive path, and no trailing separator is added here.
        Return If(Environment.OSVersion.Platform = PlatformID.Unix, System.Data.OleDb.OleDbStore.DataFolder(), "C:\Contoso\SalonPilot")
    End Function

    Private Shared Function CompletePath(Path As String) As String
        ' A separator is appended only when the last character is not already one: "C:\Data"
        ' becomes "C:\Data\", and "C:\Data\" is returned unchanged. Because of this, callers can
        ' join a bare file name directly onto any returned folder.
        Return IIf(Right(Path, 1) = "\", Path, Path & "\")
    End Function

    Public Shared ReadOnly Property ProgramDirectory
        Get
            ' The folder of the running executable is returned without a trailing separator,
            ' unlike the configurable folders below.
            Dim fp As String = System.Windows.Forms.Application.ExecutablePath
            Dim fi As New System.IO.FileInfo(fp)
            Return fi.DirectoryName
        End Get
    End Property
    Public Shared Property DataDirectory()
        Get
            ' The profile is read only while the cache is empty, so a profile change made
            ' elsewhere during the run is not seen. With the Windows base "C:\Contoso\SalonPilot"
            ' the default is "C:\Contoso\SalonPilot\DB\"; on Unix it is the base path alone.
            If String.IsNullOrEmpty(_DataDirectory) Then _
                _DataDirectory = CConfiguration.SysGetProfile(Of String)("DataDirectory", _CommonAppDataPath & If(Environment.OSVersion.Platform = PlatformID.Unix, "", "\DB\"), "")
            ' The cache keeps the raw value and the separator is added on every read, so a value
            ' set as "D:\Data" reads back as "D:\Data\".
            Return CompletePath(_DataDirectory)
        End Get
        Set(ByVal value)
            ' The value is compared with the cached raw value, so assigning the current value
            ' again skips the profile write; the cache is updated in both cases.
            If value <> _DataDirectory Then _
                CConfiguration.SysSetProfile("DataDirectory", value, "")
            _DataDirectory = value
        End Set
    End Property
    Public Shared Property GoBDDirectory()
        Get
            If String.IsNullOrEmpty(_GoBDDirectory) Then
                ' The drive root is cut out up to and including ":\": "E:\Archiv\GoBD" gives
                ' "E:\". Without ":\" in the path, IndexOf returns -1 and only the first character
                ' is kept.
                _GoBDDirectory = CConfiguration.SysGetProfile(Of String)("GoBDDirectory", _CommonAppDataPath & "\GoBD\", "")
                Dim _GoBDDirectoryHD As String = _GoBDDirectory.Substring(0, _GoBDDirectory.IndexOf(":\") + 2)
                ' When that drive root is missing, the Backup folder under the base path is cached
                ' instead of the GoBD folder. This fallback is not written to the profile, so the
                ' stored value is tried again on the next run.
                If (Not IO.Directory.Exists(_GoBDDirectoryHD)) Then
                    _GoBDDirectory = _CommonAppDataPath & "\Backup\"
                End If
            End If
            Return CompletePath(_GoBDDirectory)
        End Get
        Set(ByVal value)
            If value <> _GoBDDirectory Then _
                CConfiguration.SysSetProfile("GoBDDirectory", value, "")
            _GoBDDirectory = value
        End Set
    End Property
    Public Shared Property BackupDirectory()
        Get
            If String.IsNullOrEmpty(_BackupDirectory) Then
                ' The same drive check as for the GoBD folder applies here; an unavailable drive
                ' falls back to the default backup location without changing the profile.
                _BackupDirectory = CConfiguration.SysGetProfile(Of String)("BackupDirectory", _CommonAppDataPath & "\Backup\", "")
                Dim _BackupDirectoryHD As String = _BackupDirectory.Substring(0, _BackupDirectory.IndexOf(":\") + 2)
                If (Not IO.Directory.Exists(_BackupDirectoryHD)) Then
                    _BackupDirectory = _CommonAppDataPath & "\Backup\"
                End If
            End If
            Return CompletePath(_BackupDirectory)
        End Get
        Set(ByVal value)
            If value <> _BackupDirectory Then _
                CConfiguration.SysSetProfile("BackupDirectory", value, "")
            _BackupDirectory = value
        End Set
    End Property
    Public Shared Property ImageDirectory()
        Get
            If String.IsNullOrEmpty(_ImageDirectory) Then _
                _ImageDirectory = CConfiguration.SysGetProfile(Of String)("ImageDirectory", _CommonAppDataPath & "\Media\", "")
            Return CompletePath(_ImageDirectory)
        End Get
        Set(ByVal value)
            If value <> _ImageDirectory Then _
                CConfiguration.SysSetProfile("ImageDirectory", value, "")
            _ImageDirectory = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other folder properties, this one is typed As String, so callers get a string
    ''' rather than an Object.
    ''' </summary>
    Public Shared Property ExportDirectory() As String
        Get
            If String.IsNullOrEmpty(_ExportDirectory) Then _
                _ExportDirectory = CConfiguration.SysGetProfile(Of String)("ExportDirectory", _CommonAppDataPath & "\Export\", "")
            Return CompletePath(_ExportDirectory)
        End Get
        Set(ByVal value As String)
            If value <> _ExportDirectory Then _
                CConfiguration.SysSetProfile(Of String)("ExportDirectory", value, "")
            _ExportDirectory = value
        End Set
    End Property
    Public Shared Property ImportDirectory()
        Get
            If String.IsNullOrEmpty(_ImportDirectory) Then _
                _ImportDirectory = CConfiguration.SysGetProfile(Of String)("ImportDirectory", _CommonAppDataPath & "\Imports\", "")
            Return CompletePath(_ImportDirectory)
        End Get
        Set(ByVal value)
            If value <> _ImportDirectory Then _
                CConfiguration.SysSetProfile("ImportDirectory", value, "")
            _ImportDirectory = value
        End Set
    End Property
    Public Shared Property UserDataDirectory()
        Get
            ' No profile is involved and no separator is added; the value stays Nothing until
            ' Initizalize assigns it.
            Return _UserDataDirectory
        End Get
        Set(ByVal value)
            _UserDataDirectory = value
        End Set
    End Property
    Public Shared Property SystemDataDirectory()
        Get
            If String.IsNullOrEmpty(_SystemDataDirectory) Then _
                _SystemDataDirectory = CConfiguration.SysGetProfile(Of String)("SystemDataDirectory", _CommonAppDataPath & "\System\", "")
            Return CompletePath(_SystemDataDirectory)
        End Get
        Set(ByVal value)
            If value <> _SystemDataDirectory Then _
                CConfiguration.SysSetProfile("SystemDataDirectory", value, "")
            _SystemDataDirectory = value
        End Set
    End Property

    '' Hier kann Initialisierungscode als statische Methode abgelegt werden, der bei Programmstart
    '' aufgerufen wird.
    '' 
    Public Shared Sub Initizalize()
        Try

            ' Resetting the base path does not touch folders that are already cached, so any
            ' folder read before this call keeps the old base.
            CommonAppDataPath = DefaultCommonAppDataPath()

            ' Each property read loads and caches the folder before the existence check.
            ' CreateDirectory also creates any missing parent folders.
            If Not IO.Directory.Exists(ImportDirectory) Then IO.Directory.CreateDirectory(ImportDirectory)
            If Not IO.Directory.Exists(ExportDirectory) Then IO.Directory.CreateDirectory(ExportDirectory)
            If Not IO.Directory.Exists(SystemDataDirectory) Then IO.Directory.CreateDirectory(SystemDataDirectory)

            UserDataDirectory = System.Windows.Forms.Application.LocalUserAppDataPath


            ' ADO.NET connection strings replace the |DataDirectory| token with this AppDomain
            ' value, which here includes the trailing separator.
            AppDomain.CurrentDomain.SetData("DataDirectory", DataDirectory)

        Catch ex As Exception
            Dim messageEx As String = ""
            ' The inner message is appended directly after the outer one, with no separator. The
            ' error is shown and not rethrown, so startup continues and the remaining steps are
            ' skipped.
            If ex.InnerException IsNot Nothing Then messageEx = ex.InnerException.Message
            MsgBox("Fehler bei der Initialisierung: " & ex.Message & messageEx, MsgBoxStyle.OkOnly, "Fehler")
        End Try
    End Sub

End Class
