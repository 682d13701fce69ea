' Stand-in for Chilkat.Ftp2: the FTP download of the update information, handed on to FluentFTP.
Imports FluentFTP

Namespace Chilkat

    Public Class Ftp2

        Public Property HostName As String = ""
        Public Property Username As String = ""
        Public Property Password As String = ""
        ''' <summary>Seconds.</summary>
        Public Property ConnectTimeout As Integer = 30
        ''' <summary>
        ''' EnableEvents is only stored and no progress callbacks are ever raised, while Chilkat
        ''' raises its events when it is True.
        ''' </summary>
        Public Property EnableEvents As Boolean
        Public Property LastErrorText As String = ""

        Private _client As FtpClient
        Private _pattern As String = "*"
        Private _listing As List(Of FtpListItem)

        Public Sub New()
        End Sub

        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        ''' <summary>Wildcard filter for the listing of the current remote directory.</summary>
        Public Property ListPattern As String
            Get
                Return _pattern
            End Get
            Set(value As String)
                _pattern = If(String.IsNullOrEmpty(value), "*", value)
                _listing = Nothing
            End Set
        End Property

        ''' <summary>A HostName of the form "host:port" (the SalonpilotFtpHost setting) reaches a server on another port than 21.</summary>
        Public Function Connect() As Boolean
            Return Attempt(Sub()
                               Dim parts As String() = HostName.Split(":"c)
                               _client = New FtpClient(parts(0), Username, Password)
                               If parts.Length = 2 Then _client.Port = CInt(parts(1))
                               _client.Config.ConnectTimeout = ConnectTimeout * 1000
                               _client.Connect()
                               _listing = Nothing
                           End Sub)
        End Function

        Public Function Disconnect() As Boolean
            If _client Is Nothing Then Return True
            Dim ok As Boolean = Attempt(Sub() _client.Disconnect())
            _client.Dispose()
            _client = Nothing
            Return ok
        End Function

        Public Function ChangeRemoteDir(dir As String) As Boolean
            _listing = Nothing
            Return Attempt(Sub() _client.SetWorkingDirectory(dir))
        End Function

        ''' <summary>Entries of the current remote directory matching ListPattern; -1 on error.</summary>
        Public ReadOnly Property NumFilesAndDirs As Integer
            Get
                If Not Attempt(Sub() Listing()) Then Return -1
                Return _listing.Count
            End Get
        End Property

        Public Function GetLastModifiedTime(index As Integer) As DateTime
            Listing()
            Return _listing(index).Modified
        End Function

        ''' <summary>Downloads into localPath (Windows separators as the program writes them); a missing local folder is made.</summary>
        Public Function GetFile(remotePath As String, localPath As String) As Boolean
            localPath = localPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Return Attempt(Sub()
                               Dim status As FtpStatus = _client.DownloadFile(localPath, remotePath, FtpLocalExists.Overwrite)
                               If status <> FtpStatus.Success Then Throw New Exception("Download failed: " & remotePath)
                           End Sub)
        End Function

        Private Sub Listing()
            If _listing IsNot Nothing Then Return
            Dim rx As New Text.RegularExpressions.Regex("^" & Text.RegularExpressions.Regex.Escape(_pattern).Replace("\*", ".*").Replace("\?", ".") & "$",
                                                        Text.RegularExpressions.RegexOptions.IgnoreCase)
            _listing = _client.GetListing().Where(Function(i) rx.IsMatch(i.Name)).ToList()
        End Sub

        Private Function Attempt(work As Action) As Boolean
            Try
                work()
                LastErrorText = ""
                Return True
            Catch ex As Exception
                LastErrorText = ex.GetType().Name & ": " & ex.Message
                Return False
            End Try
        End Function

    End Class

End Namespace
